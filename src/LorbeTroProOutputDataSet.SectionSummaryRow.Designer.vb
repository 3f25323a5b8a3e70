Option Strict Off
Option Explicit On

Partial Public Class LorbeTroProOutputDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SectionSummaryRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BegTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.BegTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BegTime' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.BegTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EndTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.EndTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndTime' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.EndTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeasTime() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.MeasTimeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeasTime' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.MeasTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LineNotUsed() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.LineNotUsedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LineNotUsed' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.LineNotUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BegGageheight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.BegGageheightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BegGageheight' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.BegGageheightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EndGageheight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.EndGageheightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndGageheight' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.EndGageheightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BegStaffheight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.BegStaffheightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BegStaffheight' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.BegStaffheightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EndStaffheight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.EndStaffheightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndStaffheight' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.EndStaffheightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EstimatedQ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.EstimatedQColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EstimatedQ' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.EstimatedQColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AdjustedQ() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.AdjustedQColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdjustedQ' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.AdjustedQColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Measuretime() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.MeasuretimeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Measuretime' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.MeasuretimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Measurestandard() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.MeasurestandardColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Measurestandard' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.MeasurestandardColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SoundingWeight() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SoundingWeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SoundingWeight' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SoundingWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Measureice() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.MeasureiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Measureice' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.MeasureiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FloodMeasurement() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.FloodMeasurementColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FloodMeasurement' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.FloodMeasurementColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FloodCoef() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.FloodCoefColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FloodCoef' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.FloodCoefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MaxVertical() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.MaxVerticalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxVertical' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.MaxVerticalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PercentSlope() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.PercentSlopeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PercentSlope' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.PercentSlopeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeasureStartat() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.MeasureStartatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeasureStartat' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.MeasureStartatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VerticalCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.VerticalCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VerticalCount' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.VerticalCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionVelocity() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionVelocityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionVelocity' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionVelocityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionWidth() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionWidthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionWidth' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionWidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionArea() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionAreaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionArea' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionAreaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionQ() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionQColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionQ' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionQColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionDiff() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionDiffColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionDiff' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionDiffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionPctErr() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionPctErrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionPctErr' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionPctErrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionQuality() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionQualityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionQuality' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionQualityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionWetPerim() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionWetPerimColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionWetPerim' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionWetPerimColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionHydRad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionHydRadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionHydRad' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionHydRadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionManning() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionManningColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionManning' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionManningColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SectionChezy() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.SectionChezyColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SectionChezy' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.SectionChezyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property uniqueid() As String
            Get
                Try 
                    Return CType(Me(Me.tableSectionSummary.uniqueidColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'uniqueid' in table 'SectionSummary' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSectionSummary.uniqueidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSNNull() As Boolean
            Return Me.IsNull(Me.tableSectionSummary.SNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSNNull()
            Me(Me.tableSectionSummary.SNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFirmwareVersionNull() As Boolean
            Return Me.IsNull(Me.tableSectionSummary.FirmwareVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFirmwareVersionNull()
            Me(Me.tableSectionSummary.FirmwareVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFileVersionNull() As Boolean
            Return Me.IsNull(Me.tableSectionSummary.FileVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFileVersionNull()
            Me(Me.tableSectionSummary.FileVersionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSectIDNull() As Boolean
            Return Me.IsNull(Me.tableSectionSummary.SectIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSectIDNull()
            Me(Me.tableSectionSummary.SectIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableSectionSummary.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetUserIDNull()
            Me(Me.tableSectionSummary.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMeternameNull() As Boolean
            Return Me.IsNull(Me.tableSectionSummary.MeternameColumn)
        End Function
        
    End Class
    
End Class
