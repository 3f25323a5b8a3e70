Option Strict Off
Option Explicit On

Partial Public Class LorbeTroProOutputDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SectionSummaryRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsuniqueidNull() As Boolean
            Return Me.IsNull(Me.tableSectionSummary.uniqueidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetuniqueidNull()
            Me(Me.tableSectionSummary.uniqueidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetVerticalRows() As VerticalDataRow()
            If (Me.Table.ChildRelations("SectionSummary_Vertical") Is Nothing) Then
                Return New VerticalDataRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("SectionSummary_Vertical")),VerticalDataRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetFrontSheetRows() As FrontSheetRow()
            If (Me.Table.ChildRelations("SectionSummary_FrontSheet") Is Nothing) Then
                Return New FrontSheetRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("SectionSummary_FrontSheet")),FrontSheetRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FrontSheetRow
        Inherits Global.System.Data.DataRow
        
        Private tableFrontSheet As FrontSheetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFrontSheet = CType(Me.Table,FrontSheetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeasurementNumber As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.MeasurementNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeasurementNumber' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.MeasurementNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StationNumber As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.StationNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StationNumber' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.StationNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StationName As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.StationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StationName' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.StationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property _Date As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Date' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Party As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.PartyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Party' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.PartyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Width As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.WidthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Width' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.WidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Area As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.AreaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Area' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.AreaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Velocity As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.VelocityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Velocity' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.VelocityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GageHeight As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.GageHeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GageHeight' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.GageHeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Discharge As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.DischargeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Discharge' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.DischargeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Method As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.MethodColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Method' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.MethodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberSeconds As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.NumberSecondsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumberSeconds' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.NumberSecondsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property GageHeightChange As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.GageHeightChangeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GageHeightChange' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.GageHeightChangeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MethodCoefficient As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.MethodCoefficientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MethodCoefficient' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.MethodCoefficientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HorizontalAngleCoefficient As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.HorizontalAngleCoefficientColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HorizontalAngleCoefficient' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.HorizontalAngleCoefficientColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Suspension As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.SuspensionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Suspension' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.SuspensionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TagsChecked As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.TagsCheckedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TagsChecked' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.TagsCheckedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeterType As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.MeterTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeterType' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.MeterTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeterNumber As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.MeterNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeterNumber' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.MeterNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeterHeightAboveWeight As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.MeterHeightAboveWeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeterHeightAboveWeight' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.MeterHeightAboveWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RatingUsed As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.RatingUsedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RatingUsed' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.RatingUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SpinTestBefore As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.SpinTestBeforeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpinTestBefore' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.SpinTestBeforeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SpinTestAfter As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.SpinTestAfterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpinTestAfter' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.SpinTestAfterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property QPercentDifference As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.QPercentDifferenceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QPercentDifference' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.QPercentDifferenceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DifferenceFromRatingNumber As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.DifferenceFromRatingNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DifferenceFromRatingNumber' in table 'FrontSheet' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.DifferenceFromRatingNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IndicatedShift As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.IndicatedShiftColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IndicatedShift' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.IndicatedShiftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SamplesCollected As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.SamplesCollectedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SamplesCollected' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.SamplesCollectedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MeasurementsDocumented As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.MeasurementsDocumentedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MeasurementsDocumented' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.MeasurementsDocumentedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Weather As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.WeatherColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weather' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.WeatherColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TemperatureDegreeUnits As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.TemperatureDegreeUnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemperatureDegreeUnits' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.TemperatureDegreeUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AirTempDegrees As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.AirTempDegreesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AirTempDegrees' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.AirTempDegreesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AirTempDateTime As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.AirTempDateTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AirTempDateTime' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.AirTempDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WaterTempDegrees As String
            Get
                Try 
                    Return CType(Me(Me.tableFrontSheet.WaterTempDegreesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WaterTempDegrees' in table 'FrontSheet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFrontSheet.WaterTempDegreesColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
