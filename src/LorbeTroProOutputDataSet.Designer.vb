Option Strict Off
Option Explicit On

Partial Public Class LorbeTroProOutputDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FrontSheetDataTable
        Inherits Global.System.Data.TypedTableBase(Of FrontSheetRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FrontSheetRowDeleting As FrontSheetRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FrontSheetRowDeleted As FrontSheetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddFrontSheetRow(ByVal row As FrontSheetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddFrontSheetRow( _
                    ByVal MeasurementNumber As String,  _
                    ByVal StationNumber As String,  _
                    ByVal StationName As String,  _
                    ByVal _Date As String,  _
                    ByVal Party As String,  _
                    ByVal Width As String,  _
                    ByVal Area As String,  _
                    ByVal Velocity As String,  _
                    ByVal GageHeight As String,  _
                    ByVal Discharge As String,  _
                    ByVal Method As String,  _
                    ByVal NumberSeconds As String,  _
                    ByVal GageHeightChange As String,  _
                    ByVal MethodCoefficient As String,  _
                    ByVal HorizontalAngleCoefficient As String,  _
                    ByVal Suspension As String,  _
                    ByVal TagsChecked As String,  _
                    ByVal MeterType As String,  _
                    ByVal MeterNumber As String,  _
                    ByVal MeterHeightAboveWeight As String,  _
                    ByVal RatingUsed As String,  _
                    ByVal SpinTestBefore As String,  _
                    ByVal SpinTestAfter As String,  _
                    ByVal QPercentDifference As String,  _
                    ByVal DifferenceFromRatingNumber As String,  _
                    ByVal IndicatedShift As String,  _
                    ByVal SamplesCollected As String,  _
                    ByVal MeasurementsDocumented As String,  _
                    ByVal Weather As String,  _
                    ByVal TemperatureDegreeUnits As String,  _
                    ByVal AirTempDegrees As String,  _
                    ByVal AirTempDateTime As String,  _
                    ByVal WaterTempDegrees As String,  _
                    ByVal WaterTempDateTime As String,  _
                    ByVal MeasurementType As String,  _
                    ByVal DistanceDownstream As String,  _
                    ByVal MeasurementRating As String,  _
                    ByVal MeasurementRatingComments As String,  _
                    ByVal GageOperating As String,  _
                    ByVal GageRecordRemoved As String,  _
                    ByVal GageBatteryVoltage As String,  _
                    ByVal GageIntakeCleaned As String,  _
                    ByVal GageTankPressure As String,  _
                    ByVal GageLinePressure As String,  _
                    ByVal GageBubbleRate As String,  _
                    ByVal GageHeightExtremeMax As String,  _
                    ByVal GageHeightExtremeMin As String,  _
                    ByVal CSGChecked As String,  _
                    ByVal HWMHeight As String,  _
                    ByVal ReferenceElevation As String,  _
                    ByVal HWMInsideOutside As String,  _
                    ByVal Control As String,  _
                    ByVal Remarks As String,  _
                    ByVal GageHeightZeroFlow As String,  _
                    ByVal GageHeightDepthAtControl As String,  _
                    ByVal EffectiveGageHeight As String,  _
                    ByVal GageReadings As String,  _
                    ByVal parentSectionSummaryRowBySectionSummary_FrontSheet As SectionSummaryRow) As FrontSheetRow
            Dim rowFrontSheetRow As FrontSheetRow = CType(Me.NewRow,FrontSheetRow)
            Dim columnValuesArray() As Object = New Object() {MeasurementNumber, StationNumber, StationName, _Date, Party, Width, Area, Velocity, GageHeight, Discharge, Method, NumberSeconds, GageHeightChange, MethodCoefficient, HorizontalAngleCoefficient, Suspension, TagsChecked, MeterType, MeterNumber, MeterHeightAboveWeight, RatingUsed, SpinTestBefore, SpinTestAfter, QPercentDifference, DifferenceFromRatingNumber, IndicatedShift, SamplesCollected, MeasurementsDocumented, Weather, TemperatureDegreeUnits, AirTempDegrees, AirTempDateTime, WaterTempDegrees, WaterTempDateTime, MeasurementType, DistanceDownstream, MeasurementRating, MeasurementRatingComments, GageOperating, GageRecordRemoved, GageBatteryVoltage, GageIntakeCleaned, GageTankPressure, GageLinePressure, GageBubbleRate, GageHeightExtremeMax, GageHeightExtremeMin, CSGChecked, HWMHeight, ReferenceElevation, HWMInsideOutside, Control, Remarks, GageHeightZeroFlow, GageHeightDepthAtControl, EffectiveGageHeight, GageReadings, Nothing}
            If (Not (parentSectionSummaryRowBySectionSummary_FrontSheet) Is Nothing) Then
                columnValuesArray(57) = parentSectionSummaryRowBySectionSummary_FrontSheet(49)
            End If
            rowFrontSheetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFrontSheetRow)
            Return rowFrontSheetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByuniqueid(ByVal uniqueid As String) As FrontSheetRow
            Return CType(Me.Rows.Find(New Object() {uniqueid}),FrontSheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FrontSheetDataTable = CType(MyBase.Clone,FrontSheetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FrontSheetDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnMeasurementNumber = MyBase.Columns("MeasurementNumber")
            Me.columnStationNumber = MyBase.Columns("StationNumber")
            Me.columnStationName = MyBase.Columns("StationName")
            Me.columnDate = MyBase.Columns("Date")
            Me.columnParty = MyBase.Columns("Party")
            Me.columnWidth = MyBase.Columns("Width")
            Me.columnArea = MyBase.Columns("Area")
            Me.columnVelocity = MyBase.Columns("Velocity")
            Me.columnGageHeight = MyBase.Columns("GageHeight")
            Me.columnDischarge = MyBase.Columns("Discharge")
            Me.columnMethod = MyBase.Columns("Method")
            Me.columnNumberSeconds = MyBase.Columns("NumberSeconds")
            Me.columnGageHeightChange = MyBase.Columns("GageHeightChange")
            Me.columnMethodCoefficient = MyBase.Columns("MethodCoefficient")
            Me.columnHorizontalAngleCoefficient = MyBase.Columns("HorizontalAngleCoefficient")
            Me.columnSuspension = MyBase.Columns("Suspension")
            Me.columnTagsChecked = MyBase.Columns("TagsChecked")
            Me.columnMeterType = MyBase.Columns("MeterType")
            Me.columnMeterNumber = MyBase.Columns("MeterNumber")
            Me.columnMeterHeightAboveWeight = MyBase.Columns("MeterHeightAboveWeight")
            Me.columnRatingUsed = MyBase.Columns("RatingUsed")
            Me.columnSpinTestBefore = MyBase.Columns("SpinTestBefore")
            Me.columnSpinTestAfter = MyBase.Columns("SpinTestAfter")
            Me.columnQPercentDifference = MyBase.Columns("QPercentDifference")
            Me.columnDifferenceFromRatingNumber = MyBase.Columns("DifferenceFromRatingNumber")
            Me.columnIndicatedShift = MyBase.Columns("IndicatedShift")
            Me.columnSamplesCollected = MyBase.Columns("SamplesCollected")
            Me.columnMeasurementsDocumented = MyBase.Columns("MeasurementsDocumented")
            Me.columnWeather = MyBase.Columns("Weather")
            Me.columnTemperatureDegreeUnits = MyBase.Columns("TemperatureDegreeUnits")
            Me.columnAirTempDegrees = MyBase.Columns("AirTempDegrees")
            Me.columnAirTempDateTime = MyBase.Columns("AirTempDateTime")
            Me.columnWaterTempDegrees = MyBase.Columns("WaterTempDegrees")
            Me.columnWaterTempDateTime = MyBase.Columns("WaterTempDateTime")
            Me.columnMeasurementType = MyBase.Columns("MeasurementType")
            Me.columnDistanceDownstream = MyBase.Columns("DistanceDownstream")
            Me.columnMeasurementRating = MyBase.Columns("MeasurementRating")
            Me.columnMeasurementRatingComments = MyBase.Columns("MeasurementRatingComments")
            Me.columnGageOperating = MyBase.Columns("GageOperating")
            Me.columnGageRecordRemoved = MyBase.Columns("GageRecordRemoved")
            Me.columnGageBatteryVoltage = MyBase.Columns("GageBatteryVoltage")
            Me.columnGageIntakeCleaned = MyBase.Columns("GageIntakeCleaned")
            Me.columnGageTankPressure = MyBase.Columns("GageTankPressure")
            Me.columnGageLinePressure = MyBase.Columns("GageLinePressure")
            Me.columnGageBubbleRate = MyBase.Columns("GageBubbleRate")
            Me.columnGageHeightExtremeMax = MyBase.Columns("GageHeightExtremeMax")
            Me.columnGageHeightExtremeMin = MyBase.Columns("GageHeightExtremeMin")
            Me.columnCSGChecked = MyBase.Columns("CSGChecked")
            Me.columnHWMHeight = MyBase.Columns("HWMHeight")
            Me.columnReferenceElevation = MyBase.Columns("ReferenceElevation")
            Me.columnHWMInsideOutside = MyBase.Columns("HWMInsideOutside")
            Me.columnControl = MyBase.Columns("Control")
            Me.columnRemarks = MyBase.Columns("Remarks")
            Me.columnGageHeightZeroFlow = MyBase.Columns("GageHeightZeroFlow")
            Me.columnGageHeightDepthAtControl = MyBase.Columns("GageHeightDepthAtControl")
            Me.columnEffectiveGageHeight = MyBase.Columns("EffectiveGageHeight")
            Me.columnGageReadings = MyBase.Columns("GageReadings")
            Me.columnuniqueid = MyBase.Columns("uniqueid")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMeasurementNumber = New Global.System.Data.DataColumn("MeasurementNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementNumber)
            Me.columnStationNumber = New Global.System.Data.DataColumn("StationNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStationNumber)
            Me.columnStationName = New Global.System.Data.DataColumn("StationName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStationName)
            Me.columnDate = New Global.System.Data.DataColumn("Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "DateColumn")
            Me.columnDate.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnDate")
            Me.columnDate.ExtendedProperties.Add("Generator_UserColumnName", "Date")
            MyBase.Columns.Add(Me.columnDate)
            Me.columnParty = New Global.System.Data.DataColumn("Party", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParty)
            Me.columnWidth = New Global.System.Data.DataColumn("Width", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWidth)
            Me.columnArea = New Global.System.Data.DataColumn("Area", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea)
            Me.columnVelocity = New Global.System.Data.DataColumn("Velocity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVelocity)
            Me.columnGageHeight = New Global.System.Data.DataColumn("GageHeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageHeight)
            Me.columnDischarge = New Global.System.Data.DataColumn("Discharge", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDischarge)
            Me.columnMethod = New Global.System.Data.DataColumn("Method", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMethod)
            Me.columnNumberSeconds = New Global.System.Data.DataColumn("NumberSeconds", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberSeconds)
            Me.columnGageHeightChange = New Global.System.Data.DataColumn("GageHeightChange", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageHeightChange)
            Me.columnMethodCoefficient = New Global.System.Data.DataColumn("MethodCoefficient", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMethodCoefficient)
            Me.columnHorizontalAngleCoefficient = New Global.System.Data.DataColumn("HorizontalAngleCoefficient", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHorizontalAngleCoefficient)
            Me.columnSuspension = New Global.System.Data.DataColumn("Suspension", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuspension)
            Me.columnTagsChecked = New Global.System.Data.DataColumn("TagsChecked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTagsChecked)
            Me.columnMeterType = New Global.System.Data.DataColumn("MeterType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterType)
            Me.columnMeterNumber = New Global.System.Data.DataColumn("MeterNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterNumber)
            Me.columnMeterHeightAboveWeight = New Global.System.Data.DataColumn("MeterHeightAboveWeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeterHeightAboveWeight)
            Me.columnRatingUsed = New Global.System.Data.DataColumn("RatingUsed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatingUsed)
            Me.columnSpinTestBefore = New Global.System.Data.DataColumn("SpinTestBefore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpinTestBefore)
            Me.columnSpinTestAfter = New Global.System.Data.DataColumn("SpinTestAfter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpinTestAfter)
            Me.columnQPercentDifference = New Global.System.Data.DataColumn("QPercentDifference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQPercentDifference)
            Me.columnDifferenceFromRatingNumber = New Global.System.Data.DataColumn("DifferenceFromRatingNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDifferenceFromRatingNumber)
            Me.columnIndicatedShift = New Global.System.Data.DataColumn("IndicatedShift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndicatedShift)
            Me.columnSamplesCollected = New Global.System.Data.DataColumn("SamplesCollected", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSamplesCollected)
            Me.columnMeasurementsDocumented = New Global.System.Data.DataColumn("MeasurementsDocumented", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementsDocumented)
            Me.columnWeather = New Global.System.Data.DataColumn("Weather", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeather)
            Me.columnTemperatureDegreeUnits = New Global.System.Data.DataColumn("TemperatureDegreeUnits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperatureDegreeUnits)
            Me.columnAirTempDegrees = New Global.System.Data.DataColumn("AirTempDegrees", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAirTempDegrees)
            Me.columnAirTempDateTime = New Global.System.Data.DataColumn("AirTempDateTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAirTempDateTime)
            Me.columnWaterTempDegrees = New Global.System.Data.DataColumn("WaterTempDegrees", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaterTempDegrees)
            Me.columnWaterTempDateTime = New Global.System.Data.DataColumn("WaterTempDateTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWaterTempDateTime)
            Me.columnMeasurementType = New Global.System.Data.DataColumn("MeasurementType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementType)
            Me.columnDistanceDownstream = New Global.System.Data.DataColumn("DistanceDownstream", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistanceDownstream)
            Me.columnMeasurementRating = New Global.System.Data.DataColumn("MeasurementRating", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementRating)
            Me.columnMeasurementRatingComments = New Global.System.Data.DataColumn("MeasurementRatingComments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeasurementRatingComments)
            Me.columnGageOperating = New Global.System.Data.DataColumn("GageOperating", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageOperating)
            Me.columnGageRecordRemoved = New Global.System.Data.DataColumn("GageRecordRemoved", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageRecordRemoved)
            Me.columnGageBatteryVoltage = New Global.System.Data.DataColumn("GageBatteryVoltage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageBatteryVoltage)
            Me.columnGageIntakeCleaned = New Global.System.Data.DataColumn("GageIntakeCleaned", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageIntakeCleaned)
            Me.columnGageTankPressure = New Global.System.Data.DataColumn("GageTankPressure", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageTankPressure)
            Me.columnGageLinePressure = New Global.System.Data.DataColumn("GageLinePressure", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageLinePressure)
            Me.columnGageBubbleRate = New Global.System.Data.DataColumn("GageBubbleRate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageBubbleRate)
            Me.columnGageHeightExtremeMax = New Global.System.Data.DataColumn("GageHeightExtremeMax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageHeightExtremeMax)
            Me.columnGageHeightExtremeMin = New Global.System.Data.DataColumn("GageHeightExtremeMin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageHeightExtremeMin)
            Me.columnCSGChecked = New Global.System.Data.DataColumn("CSGChecked", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCSGChecked)
            Me.columnHWMHeight = New Global.System.Data.DataColumn("HWMHeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHWMHeight)
            Me.columnReferenceElevation = New Global.System.Data.DataColumn("ReferenceElevation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenceElevation)
            Me.columnHWMInsideOutside = New Global.System.Data.DataColumn("HWMInsideOutside", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHWMInsideOutside)
            Me.columnControl = New Global.System.Data.DataColumn("Control", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControl)
            Me.columnRemarks = New Global.System.Data.DataColumn("Remarks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemarks)
            Me.columnGageHeightZeroFlow = New Global.System.Data.DataColumn("GageHeightZeroFlow", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageHeightZeroFlow)
            Me.columnGageHeightDepthAtControl = New Global.System.Data.DataColumn("GageHeightDepthAtControl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageHeightDepthAtControl)
            Me.columnEffectiveGageHeight = New Global.System.Data.DataColumn("EffectiveGageHeight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEffectiveGageHeight)
            Me.columnGageReadings = New Global.System.Data.DataColumn("GageReadings", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGageReadings)
            Me.columnuniqueid = New Global.System.Data.DataColumn("uniqueid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuniqueid)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnuniqueid}, true))
            Me.columnuniqueid.AllowDBNull = false
            Me.columnuniqueid.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewFrontSheetRow() As FrontSheetRow
            Return CType(Me.NewRow,FrontSheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FrontSheetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FrontSheetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FrontSheetRowChangedEvent) Is Nothing) Then
                RaiseEvent FrontSheetRowChanged(Me, New FrontSheetRowChangeEvent(CType(e.Row,FrontSheetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FrontSheetRowChangingEvent) Is Nothing) Then
                RaiseEvent FrontSheetRowChanging(Me, New FrontSheetRowChangeEvent(CType(e.Row,FrontSheetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FrontSheetRowDeletedEvent) Is Nothing) Then
                RaiseEvent FrontSheetRowDeleted(Me, New FrontSheetRowChangeEvent(CType(e.Row,FrontSheetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FrontSheetRowDeletingEvent) Is Nothing) Then
                RaiseEvent FrontSheetRowDeleting(Me, New FrontSheetRowChangeEvent(CType(e.Row,FrontSheetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveFrontSheetRow(ByVal row As FrontSheetRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As LorbeTroProOutputDataSet = New LorbeTroProOutputDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FrontSheetDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VerticalDataRow
        Inherits Global.System.Data.DataRow
        
        Private tableVerticalData As VerticalDataDataTable
        
    End Class
    
End Class
