Option Strict Off
Option Explicit On

Partial Public Class LorbeTroProOutputDataSet
    Inherits Global.System.Data.DataSet
    Private tableVerticalData As VerticalDataDataTable
    Private tableObservation As ObservationDataTable
    Private tableSectionSummary As SectionSummaryDataTable
    Private tableFrontSheet As FrontSheetDataTable
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    Public ReadOnly Property VerticalData() As VerticalDataDataTable
        Get
            Return Me.tableVerticalData
        End Get
    End Property
    Public ReadOnly Property Observation() As ObservationDataTable
        Get
            Return Me.tableObservation
        End Get
    End Property
    Public ReadOnly Property SectionSummary() As SectionSummaryDataTable
        Get
            Return Me.tableSectionSummary
        End Get
    End Property
    Public ReadOnly Property FrontSheet() As FrontSheetDataTable
        Get
            Return Me.tableFrontSheet
        End Get
    End Property
    Private Sub InitClass()
        Me.DataSetName = "LorbeTroProOutputDataSet"
        Me.tableVerticalData = New VerticalDataDataTable()
        MyBase.Tables.Add(Me.tableVerticalData)
        Me.tableObservation = New ObservationDataTable()
        MyBase.Tables.Add(Me.tableObservation)
        Me.tableSectionSummary = New SectionSummaryDataTable()
        MyBase.Tables.Add(Me.tableSectionSummary)
        Me.tableFrontSheet = New FrontSheetDataTable()
        MyBase.Tables.Add(Me.tableFrontSheet)
        Me.Relations.Add(New Global.System.Data.DataRelation("SectionSummary_Vertical", New Global.System.Data.DataColumn() {Me.tableSectionSummary.SectIDColumn}, New Global.System.Data.DataColumn() {Me.tableVerticalData.sectidColumn}, false))
        Me.Relations.Add(New Global.System.Data.DataRelation("Vertical_Observation", New Global.System.Data.DataColumn() {Me.tableVerticalData.verticalnumberColumn}, New Global.System.Data.DataColumn() {Me.tableObservation.verticalnumberColumn}, false))
        Me.Relations.Add(New Global.System.Data.DataRelation("SectionSummary_FrontSheet", New Global.System.Data.DataColumn() {Me.tableSectionSummary.uniqueidColumn}, New Global.System.Data.DataColumn() {Me.tableFrontSheet.uniqueidColumn}, false))
    End Sub
    Public Delegate Sub FrontSheetRowChangeEventHandler(ByVal sender As Object, ByVal e As FrontSheetRowChangeEvent)
    Partial Public Class VerticalDataDataTable
        Inherits Global.System.Data.TypedTableBase(Of VerticalDataRow)
        Private columnverticalnumber As Global.System.Data.DataColumn
        Private columnVERT As Global.System.Data.DataColumn
        Private columnDIST As Global.System.Data.DataColumn
        Private columnTDPTH As Global.System.Data.DataColumn
        Private columnIDRFT As Global.System.Data.DataColumn
        Private columnEDPTH As Global.System.Data.DataColumn
        Private columnVVEL As Global.System.Data.DataColumn
        Private columnSSAREA As Global.System.Data.DataColumn
        Private columnSSQ As Global.System.Data.DataColumn
        Private columnSSPCT As Global.System.Data.DataColumn
        Private columnFLAGS As Global.System.Data.DataColumn
        Private columnsectid As Global.System.Data.DataColumn
        Private columnbegintime As Global.System.Data.DataColumn
        Private columnuniqueid As Global.System.Data.DataColumn
        Public Sub New()
            MyBase.New
            Me.TableName = "VerticalData"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        Public ReadOnly Property verticalnumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnverticalnumber
            End Get
        End Property
        Public ReadOnly Property VERTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVERT
            End Get
        End Property
        Public ReadOnly Property DISTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIST
            End Get
        End Property
        Public ReadOnly Property TDPTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDPTH
            End Get
        End Property
        Public ReadOnly Property IDRFTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDRFT
            End Get
        End Property
        Public ReadOnly Property EDPTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEDPTH
            End Get
        End Property
        Public ReadOnly Property VVELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVVEL
            End Get
        End Property
        Public ReadOnly Property SSAREAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSAREA
            End Get
        End Property
        Public ReadOnly Property SSQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSQ
            End Get
        End Property
        Public ReadOnly Property SSPCTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSPCT
            End Get
        End Property
        Public ReadOnly Property FLAGSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFLAGS
            End Get
        End Property
        Public ReadOnly Property sectidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsectid
            End Get
        End Property
        Public ReadOnly Property begintimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbegintime
            End Get
        End Property
        Public ReadOnly Property uniqueidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuniqueid
            End Get
        End Property
        Private Sub InitClass()
            Me.columnverticalnumber = New Global.System.Data.DataColumn("verticalnumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnverticalnumber)
            Me.columnVERT = New Global.System.Data.DataColumn("VERT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVERT)
            Me.columnDIST = New Global.System.Data.DataColumn("DIST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIST)
            Me.columnTDPTH = New Global.System.Data.DataColumn("TDPTH", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTDPTH)
            Me.columnIDRFT = New Global.System.Data.DataColumn("IDRFT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDRFT)
            Me.columnEDPTH = New Global.System.Data.DataColumn("EDPTH", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEDPTH)
            Me.columnVVEL = New Global.System.Data.DataColumn("VVEL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVVEL)
            Me.columnSSAREA = New Global.System.Data.DataColumn("SSAREA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSAREA)
            Me.columnSSQ = New Global.System.Data.DataColumn("SSQ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSQ)
            Me.columnSSPCT = New Global.System.Data.DataColumn("SSPCT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSPCT)
            Me.columnFLAGS = New Global.System.Data.DataColumn("FLAGS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFLAGS)
            Me.columnsectid = New Global.System.Data.DataColumn("sectid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsectid)
            Me.columnbegintime = New Global.System.Data.DataColumn("begintime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbegintime)
            Me.columnuniqueid = New Global.System.Data.DataColumn("uniqueid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuniqueid)
            Me.columnuniqueid.AllowDBNull = false
        End Sub
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VerticalDataRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VerticalDataRow)
        End Function
    End Class
    Partial Public Class ObservationDataTable
        Inherits Global.System.Data.TypedTableBase(Of ObservationRow)
        Private columnverticalnumber As Global.System.Data.DataColumn
        Private columnverticaldistance As Global.System.Data.DataColumn
        Private columnverticaldepth As Global.System.Data.DataColumn
        Private columnicedraft As Global.System.Data.DataColumn
        Private columneffectiveverticaldepth As Global.System.Data.DataColumn
        Private columnobslocation As Global.System.Data.DataColumn
        Private columnobsdepth As Global.System.Data.DataColumn
        Private columnOBS As Global.System.Data.DataColumn
        Private columnTIME As Global.System.Data.DataColumn
        Private columnREVS As Global.System.Data.DataColumn
        Private columnHA As Global.System.Data.DataColumn
        Private columnHCVF As Global.System.Data.DataColumn
        Private columnMETH As Global.System.Data.DataColumn
        Private columnCLOCK As Global.System.Data.DataColumn
        Private columnMVEL As Global.System.Data.DataColumn
        Private columnOVEL As Global.System.Data.DataColumn
        Public Sub New()
            MyBase.New
            Me.TableName = "Observation"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        Public ReadOnly Property verticalnumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnverticalnumber
            End Get
        End Property
        Public ReadOnly Property verticaldistanceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnverticaldistance
            End Get
        End Property
        Public ReadOnly Property verticaldepthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnverticaldepth
            End Get
        End Property
        Public ReadOnly Property icedraftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnicedraft
            End Get
        End Property
        Public ReadOnly Property effectiveverticaldepthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneffectiveverticaldepth
            End Get
        End Property
        Public ReadOnly Property obslocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnobslocation
            End Get
        End Property
        Public ReadOnly Property obsdepthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnobsdepth
            End Get
        End Property
        Public ReadOnly Property OBSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBS
            End Get
        End Property
        Public ReadOnly Property TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIME
            End Get
        End Property
        Public ReadOnly Property REVSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREVS
            End Get
        End Property
        Public ReadOnly Property HAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHA
            End Get
        End Property
        Public ReadOnly Property HCVFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHCVF
            End Get
        End Property
        Public ReadOnly Property METHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMETH
            End Get
        End Property
        Public ReadOnly Property CLOCKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCLOCK
            End Get
        End Property
        Public ReadOnly Property MVELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMVEL
            End Get
        End Property
        Public ReadOnly Property OVELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOVEL
            End Get
        End Property
        Private Sub InitClass()
            Me.columnverticalnumber = New Global.System.Data.DataColumn("verticalnumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnverticalnumber)
            Me.columnverticaldistance = New Global.System.Data.DataColumn("verticaldistance", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnverticaldistance)
            Me.columnverticaldepth = New Global.System.Data.DataColumn("verticaldepth", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnverticaldepth)
            Me.columnicedraft = New Global.System.Data.DataColumn("icedraft", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnicedraft)
            Me.columneffectiveverticaldepth = New Global.System.Data.DataColumn("effectiveverticaldepth", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneffectiveverticaldepth)
            Me.columnobslocation = New Global.System.Data.DataColumn("obslocation", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobslocation)
            Me.columnobsdepth = New Global.System.Data.DataColumn("obsdepth", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobsdepth)
            Me.columnOBS = New Global.System.Data.DataColumn("OBS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBS)
            Me.columnTIME = New Global.System.Data.DataColumn("TIME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIME)
            Me.columnREVS = New Global.System.Data.DataColumn("REVS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREVS)
            Me.columnHA = New Global.System.Data.DataColumn("HA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHA)
            Me.columnHCVF = New Global.System.Data.DataColumn("HCVF", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHCVF)
            Me.columnMETH = New Global.System.Data.DataColumn("METH", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMETH)
            Me.columnCLOCK = New Global.System.Data.DataColumn("CLOCK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCLOCK)
            Me.columnMVEL = New Global.System.Data.DataColumn("MVEL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMVEL)
            Me.columnOVEL = New Global.System.Data.DataColumn("OVEL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOVEL)
            Me.columnverticalnumber.AllowDBNull = false
        End Sub
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ObservationRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ObservationRow)
        End Function
    End Class
    Partial Public Class SectionSummaryDataTable
        Inherits Global.System.Data.TypedTableBase(Of SectionSummaryRow)
        Private columnSN As Global.System.Data.DataColumn
        Private columnFirmwareVersion As Global.System.Data.DataColumn
        Private columnFileVersion As Global.System.Data.DataColumn
        Private columnSectID As Global.System.Data.DataColumn
        Private columnUserID As Global.System.Data.DataColumn
        Private columnMetername As Global.System.Data.DataColumn
        Private columnMeterid As Global.System.Data.DataColumn
        Private columnMetertype As Global.System.Data.DataColumn
        Private columnMeterStandard As Global.System.Data.DataColumn
        Private columnMeterRevsPulses As Global.System.Data.DataColumn
        Private columnMeterConstS1 As Global.System.Data.DataColumn
        Private columnMeterConstO1 As Global.System.Data.DataColumn
        Private columnMeterConstC1 As Global.System.Data.DataColumn
        Private columnMeterConstS2 As Global.System.Data.DataColumn
        Private columnMeterConstO2 As Global.System.Data.DataColumn
        Private columnMeterConstC2 As Global.System.Data.DataColumn
        Private columnMeterConstS3 As Global.System.Data.DataColumn
        Private columnMeterConstO3 As Global.System.Data.DataColumn
        Private columnBegTime As Global.System.Data.DataColumn
        Private columnEndTime As Global.System.Data.DataColumn
        Private columnMeasTime As Global.System.Data.DataColumn
        Private columnLineNotUsed As Global.System.Data.DataColumn
        Private columnBegGageheight As Global.System.Data.DataColumn
        Private columnEndGageheight As Global.System.Data.DataColumn
        Private columnBegStaffheight As Global.System.Data.DataColumn
        Private columnEndStaffheight As Global.System.Data.DataColumn
        Private columnEstimatedQ As Global.System.Data.DataColumn
        Private columnAdjustedQ As Global.System.Data.DataColumn
        Private columnMeasuretime As Global.System.Data.DataColumn
        Private columnMeasurestandard As Global.System.Data.DataColumn
        Private columnSoundingWeight As Global.System.Data.DataColumn
        Private columnMeasureice As Global.System.Data.DataColumn
        Private columnFloodMeasurement As Global.System.Data.DataColumn
        Private columnFloodCoef As Global.System.Data.DataColumn
        Private columnMaxVertical As Global.System.Data.DataColumn
        Private columnPercentSlope As Global.System.Data.DataColumn
        Private columnMeasureStartat As Global.System.Data.DataColumn
        Private columnVerticalCount As Global.System.Data.DataColumn
        Private columnSectionVelocity As Global.System.Data.DataColumn
        Private columnSectionWidth As Global.System.Data.DataColumn
        Private columnSectionArea As Global.System.Data.DataColumn
        Private columnSectionQ As Global.System.Data.DataColumn
        Private columnSectionDiff As Global.System.Data.DataColumn
        Private columnSectionPctErr As Global.System.Data.DataColumn
        Private columnSectionQuality As Global.System.Data.DataColumn
        Private columnSectionWetPerim As Global.System.Data.DataColumn
        Private columnSectionHydRad As Global.System.Data.DataColumn
        Private columnSectionManning As Global.System.Data.DataColumn
        Private columnSectionChezy As Global.System.Data.DataColumn
        Private columnuniqueid As Global.System.Data.DataColumn
        Public Sub New()
            MyBase.New
            Me.TableName = "SectionSummary"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        Public ReadOnly Property SNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSN
            End Get
        End Property
        Public ReadOnly Property FirmwareVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFirmwareVersion
            End Get
        End Property
        Public ReadOnly Property FileVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileVersion
            End Get
        End Property
        Public ReadOnly Property SectIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectID
            End Get
        End Property
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        Public ReadOnly Property MeternameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMetername
            End Get
        End Property
        Public ReadOnly Property MeteridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterid
            End Get
        End Property
        Public ReadOnly Property MetertypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMetertype
            End Get
        End Property
        Public ReadOnly Property MeterStandardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterStandard
            End Get
        End Property
        Public ReadOnly Property MeterRevsPulsesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterRevsPulses
            End Get
        End Property
        Public ReadOnly Property MeterConstS1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterConstS1
            End Get
        End Property
        Public ReadOnly Property MeterConstO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterConstO1
            End Get
        End Property
        Public ReadOnly Property MeterConstC1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterConstC1
            End Get
        End Property
        Public ReadOnly Property MeterConstS2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterConstS2
            End Get
        End Property
        Public ReadOnly Property MeterConstO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterConstO2
            End Get
        End Property
        Public ReadOnly Property MeterConstC2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterConstC2
            End Get
        End Property
        Public ReadOnly Property MeterConstS3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterConstS3
            End Get
        End Property
        Public ReadOnly Property MeterConstO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterConstO3
            End Get
        End Property
        Public ReadOnly Property BegTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBegTime
            End Get
        End Property
        Public ReadOnly Property EndTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndTime
            End Get
        End Property
        Public ReadOnly Property MeasTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasTime
            End Get
        End Property
        Public ReadOnly Property LineNotUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineNotUsed
            End Get
        End Property
        Public ReadOnly Property BegGageheightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBegGageheight
            End Get
        End Property
        Public ReadOnly Property EndGageheightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndGageheight
            End Get
        End Property
        Public ReadOnly Property BegStaffheightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBegStaffheight
            End Get
        End Property
        Public ReadOnly Property EndStaffheightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndStaffheight
            End Get
        End Property
        Public ReadOnly Property EstimatedQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstimatedQ
            End Get
        End Property
        Public ReadOnly Property AdjustedQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustedQ
            End Get
        End Property
        Public ReadOnly Property MeasuretimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasuretime
            End Get
        End Property
        Public ReadOnly Property MeasurestandardColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurestandard
            End Get
        End Property
        Public ReadOnly Property SoundingWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoundingWeight
            End Get
        End Property
        Public ReadOnly Property MeasureiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasureice
            End Get
        End Property
        Public ReadOnly Property FloodMeasurementColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFloodMeasurement
            End Get
        End Property
        Public ReadOnly Property FloodCoefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFloodCoef
            End Get
        End Property
        Public ReadOnly Property MaxVerticalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxVertical
            End Get
        End Property
        Public ReadOnly Property PercentSlopeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercentSlope
            End Get
        End Property
        Public ReadOnly Property MeasureStartatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasureStartat
            End Get
        End Property
        Public ReadOnly Property VerticalCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerticalCount
            End Get
        End Property
        Public ReadOnly Property SectionVelocityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionVelocity
            End Get
        End Property
        Public ReadOnly Property SectionWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionWidth
            End Get
        End Property
        Public ReadOnly Property SectionAreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionArea
            End Get
        End Property
        Public ReadOnly Property SectionQColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionQ
            End Get
        End Property
        Public ReadOnly Property SectionDiffColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionDiff
            End Get
        End Property
        Public ReadOnly Property SectionPctErrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionPctErr
            End Get
        End Property
        Public ReadOnly Property SectionQualityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionQuality
            End Get
        End Property
        Public ReadOnly Property SectionWetPerimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionWetPerim
            End Get
        End Property
        Public ReadOnly Property SectionHydRadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionHydRad
            End Get
        End Property
        Public ReadOnly Property SectionManningColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionManning
            End Get
        End Property
        Public ReadOnly Property SectionChezyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSectionChezy
            End Get
        End Property
        Public ReadOnly Property uniqueidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuniqueid
            End Get
        End Property
        Private Sub InitClass()
            Me.columnSN = New Global.System.Data.DataColumn("SN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSN)
            Me.columnFirmwareVersion = New Global.System.Data.DataColumn("FirmwareVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFirmwareVersion)
            Me.columnFileVersion = New Global.System.Data.DataColumn("FileVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFileVersion)
            Me.columnSectID = New Global.System.Data.DataColumn("SectID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectID)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnMetername = New Global.System.Data.DataColumn("Metername", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMetername)
            Me.columnMeterid = New Global.System.Data.DataColumn("Meterid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterid)
            Me.columnMetertype = New Global.System.Data.DataColumn("Metertype", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMetertype)
            Me.columnMeterStandard = New Global.System.Data.DataColumn("MeterStandard", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterStandard)
            Me.columnMeterRevsPulses = New Global.System.Data.DataColumn("MeterRevsPulses", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterRevsPulses)
            Me.columnMeterConstS1 = New Global.System.Data.DataColumn("MeterConstS1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterConstS1)
            Me.columnMeterConstO1 = New Global.System.Data.DataColumn("MeterConstO1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterConstO1)
            Me.columnMeterConstC1 = New Global.System.Data.DataColumn("MeterConstC1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterConstC1)
            Me.columnMeterConstS2 = New Global.System.Data.DataColumn("MeterConstS2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterConstS2)
            Me.columnMeterConstO2 = New Global.System.Data.DataColumn("MeterConstO2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterConstO2)
            Me.columnMeterConstC2 = New Global.System.Data.DataColumn("MeterConstC2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterConstC2)
            Me.columnMeterConstS3 = New Global.System.Data.DataColumn("MeterConstS3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterConstS3)
            Me.columnMeterConstO3 = New Global.System.Data.DataColumn("MeterConstO3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterConstO3)
            Me.columnBegTime = New Global.System.Data.DataColumn("BegTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBegTime)
            Me.columnEndTime = New Global.System.Data.DataColumn("EndTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndTime)
            Me.columnMeasTime = New Global.System.Data.DataColumn("MeasTime", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasTime)
            Me.columnLineNotUsed = New Global.System.Data.DataColumn("LineNotUsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineNotUsed)
            Me.columnBegGageheight = New Global.System.Data.DataColumn("BegGageheight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBegGageheight)
            Me.columnEndGageheight = New Global.System.Data.DataColumn("EndGageheight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndGageheight)
            Me.columnBegStaffheight = New Global.System.Data.DataColumn("BegStaffheight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBegStaffheight)
            Me.columnEndStaffheight = New Global.System.Data.DataColumn("EndStaffheight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndStaffheight)
            Me.columnEstimatedQ = New Global.System.Data.DataColumn("EstimatedQ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstimatedQ)
            Me.columnAdjustedQ = New Global.System.Data.DataColumn("AdjustedQ", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustedQ)
            Me.columnMeasuretime = New Global.System.Data.DataColumn("Measuretime", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasuretime)
            Me.columnMeasurestandard = New Global.System.Data.DataColumn("Measurestandard", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurestandard)
            Me.columnSoundingWeight = New Global.System.Data.DataColumn("SoundingWeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoundingWeight)
            Me.columnMeasureice = New Global.System.Data.DataColumn("Measureice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasureice)
            Me.columnFloodMeasurement = New Global.System.Data.DataColumn("FloodMeasurement", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFloodMeasurement)
            Me.columnFloodCoef = New Global.System.Data.DataColumn("FloodCoef", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFloodCoef)
            Me.columnMaxVertical = New Global.System.Data.DataColumn("MaxVertical", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxVertical)
            Me.columnPercentSlope = New Global.System.Data.DataColumn("PercentSlope", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentSlope)
            Me.columnMeasureStartat = New Global.System.Data.DataColumn("MeasureStartat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasureStartat)
            Me.columnVerticalCount = New Global.System.Data.DataColumn("VerticalCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerticalCount)
            Me.columnSectionVelocity = New Global.System.Data.DataColumn("SectionVelocity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionVelocity)
            Me.columnSectionWidth = New Global.System.Data.DataColumn("SectionWidth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionWidth)
            Me.columnSectionArea = New Global.System.Data.DataColumn("SectionArea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionArea)
            Me.columnSectionQ = New Global.System.Data.DataColumn("SectionQ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionQ)
            Me.columnSectionDiff = New Global.System.Data.DataColumn("SectionDiff", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionDiff)
            Me.columnSectionPctErr = New Global.System.Data.DataColumn("SectionPctErr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionPctErr)
            Me.columnSectionQuality = New Global.System.Data.DataColumn("SectionQuality", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionQuality)
            Me.columnSectionWetPerim = New Global.System.Data.DataColumn("SectionWetPerim", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionWetPerim)
            Me.columnSectionHydRad = New Global.System.Data.DataColumn("SectionHydRad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionHydRad)
            Me.columnSectionManning = New Global.System.Data.DataColumn("SectionManning", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionManning)
            Me.columnSectionChezy = New Global.System.Data.DataColumn("SectionChezy", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSectionChezy)
            Me.columnuniqueid = New Global.System.Data.DataColumn("uniqueid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuniqueid)
        End Sub
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SectionSummaryRow(builder)
        End Function
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SectionSummaryRow)
        End Function
    End Class
    Partial Public Class FrontSheetDataTable
        Public Event FrontSheetRowChanging As FrontSheetRowChangeEventHandler
        Public Event FrontSheetRowChanged As FrontSheetRowChangeEventHandler
        Private columnMeasurementNumber As Global.System.Data.DataColumn
        Private columnStationNumber As Global.System.Data.DataColumn
        Private columnStationName As Global.System.Data.DataColumn
        Private columnDate As Global.System.Data.DataColumn
        Private columnParty As Global.System.Data.DataColumn
        Private columnWidth As Global.System.Data.DataColumn
        Private columnArea As Global.System.Data.DataColumn
        Private columnVelocity As Global.System.Data.DataColumn
        Private columnGageHeight As Global.System.Data.DataColumn
        Private columnDischarge As Global.System.Data.DataColumn
        Private columnMethod As Global.System.Data.DataColumn
        Private columnNumberSeconds As Global.System.Data.DataColumn
        Private columnGageHeightChange As Global.System.Data.DataColumn
        Private columnMethodCoefficient As Global.System.Data.DataColumn
        Private columnHorizontalAngleCoefficient As Global.System.Data.DataColumn
        Private columnSuspension As Global.System.Data.DataColumn
        Private columnTagsChecked As Global.System.Data.DataColumn
        Private columnMeterType As Global.System.Data.DataColumn
        Private columnMeterNumber As Global.System.Data.DataColumn
        Private columnMeterHeightAboveWeight As Global.System.Data.DataColumn
        Private columnRatingUsed As Global.System.Data.DataColumn
        Private columnSpinTestBefore As Global.System.Data.DataColumn
        Private columnSpinTestAfter As Global.System.Data.DataColumn
        Private columnQPercentDifference As Global.System.Data.DataColumn
        Private columnDifferenceFromRatingNumber As Global.System.Data.DataColumn
        Private columnIndicatedShift As Global.System.Data.DataColumn
        Private columnSamplesCollected As Global.System.Data.DataColumn
        Private columnMeasurementsDocumented As Global.System.Data.DataColumn
        Private columnWeather As Global.System.Data.DataColumn
        Private columnTemperatureDegreeUnits As Global.System.Data.DataColumn
        Private columnAirTempDegrees As Global.System.Data.DataColumn
        Private columnAirTempDateTime As Global.System.Data.DataColumn
        Private columnWaterTempDegrees As Global.System.Data.DataColumn
        Private columnWaterTempDateTime As Global.System.Data.DataColumn
        Private columnMeasurementType As Global.System.Data.DataColumn
        Private columnDistanceDownstream As Global.System.Data.DataColumn
        Private columnMeasurementRating As Global.System.Data.DataColumn
        Private columnMeasurementRatingComments As Global.System.Data.DataColumn
        Private columnGageOperating As Global.System.Data.DataColumn
        Private columnGageRecordRemoved As Global.System.Data.DataColumn
        Private columnGageBatteryVoltage As Global.System.Data.DataColumn
        Private columnGageIntakeCleaned As Global.System.Data.DataColumn
        Private columnGageTankPressure As Global.System.Data.DataColumn
        Private columnGageLinePressure As Global.System.Data.DataColumn
        Private columnGageBubbleRate As Global.System.Data.DataColumn
        Private columnGageHeightExtremeMax As Global.System.Data.DataColumn
        Private columnGageHeightExtremeMin As Global.System.Data.DataColumn
        Private columnCSGChecked As Global.System.Data.DataColumn
        Private columnHWMHeight As Global.System.Data.DataColumn
        Private columnReferenceElevation As Global.System.Data.DataColumn
        Private columnHWMInsideOutside As Global.System.Data.DataColumn
        Private columnControl As Global.System.Data.DataColumn
        Private columnRemarks As Global.System.Data.DataColumn
        Private columnGageHeightZeroFlow As Global.System.Data.DataColumn
        Private columnGageHeightDepthAtControl As Global.System.Data.DataColumn
        Private columnEffectiveGageHeight As Global.System.Data.DataColumn
        Private columnGageReadings As Global.System.Data.DataColumn
        Private columnuniqueid As Global.System.Data.DataColumn
        Public Sub New()
            MyBase.New
            Me.TableName = "FrontSheet"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        Public ReadOnly Property MeasurementNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurementNumber
            End Get
        End Property
        Public ReadOnly Property StationNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStationNumber
            End Get
        End Property
        Public ReadOnly Property StationNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStationName
            End Get
        End Property
        Public ReadOnly Property DateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDate
            End Get
        End Property
        Public ReadOnly Property PartyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParty
            End Get
        End Property
        Public ReadOnly Property WidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWidth
            End Get
        End Property
        Public ReadOnly Property AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea
            End Get
        End Property
        Public ReadOnly Property VelocityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelocity
            End Get
        End Property
        Public ReadOnly Property GageHeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageHeight
            End Get
        End Property
        Public ReadOnly Property DischargeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDischarge
            End Get
        End Property
        Public ReadOnly Property MethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMethod
            End Get
        End Property
        Public ReadOnly Property NumberSecondsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberSeconds
            End Get
        End Property
        Public ReadOnly Property GageHeightChangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageHeightChange
            End Get
        End Property
        Public ReadOnly Property MethodCoefficientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMethodCoefficient
            End Get
        End Property
        Public ReadOnly Property HorizontalAngleCoefficientColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHorizontalAngleCoefficient
            End Get
        End Property
        Public ReadOnly Property SuspensionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuspension
            End Get
        End Property
        Public ReadOnly Property TagsCheckedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTagsChecked
            End Get
        End Property
        Public ReadOnly Property MeterTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterType
            End Get
        End Property
        Public ReadOnly Property MeterNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterNumber
            End Get
        End Property
        Public ReadOnly Property MeterHeightAboveWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeterHeightAboveWeight
            End Get
        End Property
        Public ReadOnly Property RatingUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatingUsed
            End Get
        End Property
        Public ReadOnly Property SpinTestBeforeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpinTestBefore
            End Get
        End Property
        Public ReadOnly Property SpinTestAfterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpinTestAfter
            End Get
        End Property
        Public ReadOnly Property QPercentDifferenceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQPercentDifference
            End Get
        End Property
        Public ReadOnly Property DifferenceFromRatingNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDifferenceFromRatingNumber
            End Get
        End Property
        Public ReadOnly Property IndicatedShiftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndicatedShift
            End Get
        End Property
        Public ReadOnly Property SamplesCollectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSamplesCollected
            End Get
        End Property
        Public ReadOnly Property MeasurementsDocumentedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurementsDocumented
            End Get
        End Property
        Public ReadOnly Property WeatherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeather
            End Get
        End Property
        Public ReadOnly Property TemperatureDegreeUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemperatureDegreeUnits
            End Get
        End Property
        Public ReadOnly Property AirTempDegreesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAirTempDegrees
            End Get
        End Property
        Public ReadOnly Property AirTempDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAirTempDateTime
            End Get
        End Property
        Public ReadOnly Property WaterTempDegreesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaterTempDegrees
            End Get
        End Property
        Public ReadOnly Property WaterTempDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWaterTempDateTime
            End Get
        End Property
        Public ReadOnly Property MeasurementTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurementType
            End Get
        End Property
        Public ReadOnly Property DistanceDownstreamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistanceDownstream
            End Get
        End Property
        Public ReadOnly Property MeasurementRatingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurementRating
            End Get
        End Property
        Public ReadOnly Property MeasurementRatingCommentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeasurementRatingComments
            End Get
        End Property
        Public ReadOnly Property GageOperatingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageOperating
            End Get
        End Property
        Public ReadOnly Property GageRecordRemovedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageRecordRemoved
            End Get
        End Property
        Public ReadOnly Property GageBatteryVoltageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageBatteryVoltage
            End Get
        End Property
        Public ReadOnly Property GageIntakeCleanedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageIntakeCleaned
            End Get
        End Property
        Public ReadOnly Property GageTankPressureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageTankPressure
            End Get
        End Property
        Public ReadOnly Property GageLinePressureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageLinePressure
            End Get
        End Property
        Public ReadOnly Property GageBubbleRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageBubbleRate
            End Get
        End Property
        Public ReadOnly Property GageHeightExtremeMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageHeightExtremeMax
            End Get
        End Property
        Public ReadOnly Property GageHeightExtremeMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageHeightExtremeMin
            End Get
        End Property
        Public ReadOnly Property CSGCheckedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCSGChecked
            End Get
        End Property
        Public ReadOnly Property HWMHeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHWMHeight
            End Get
        End Property
        Public ReadOnly Property ReferenceElevationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenceElevation
            End Get
        End Property
        Public ReadOnly Property HWMInsideOutsideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHWMInsideOutside
            End Get
        End Property
        Public ReadOnly Property ControlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnControl
            End Get
        End Property
        Public ReadOnly Property RemarksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemarks
            End Get
        End Property
        Public ReadOnly Property GageHeightZeroFlowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageHeightZeroFlow
            End Get
        End Property
        Public ReadOnly Property GageHeightDepthAtControlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageHeightDepthAtControl
            End Get
        End Property
        Public ReadOnly Property EffectiveGageHeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEffectiveGageHeight
            End Get
        End Property
        Public ReadOnly Property GageReadingsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGageReadings
            End Get
        End Property
        Public ReadOnly Property uniqueidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuniqueid
            End Get
        End Property
    End Class
    Public Class FrontSheetRowChangeEvent
        Inherits Global.System.EventArgs
        Private eventRow As FrontSheetRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As FrontSheetRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        Public ReadOnly Property Row() As FrontSheetRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
