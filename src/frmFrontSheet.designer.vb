<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFrontSheet
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFrontSheet))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.SNDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirmwareVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FileVersionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeternameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeteridDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MetertypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterStandardDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterRevsPulsesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterConstS1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterConstO1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterConstC1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterConstS2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterConstO2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterConstC2DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterConstS3DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeterConstO3DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BegTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeasTimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LineNotUsedDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BegGageheightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndGageheightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BegStaffheightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndStaffheightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstimatedQDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdjustedQDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeasuretimeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeasurestandardDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SoundingWeightDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeasureiceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FloodMeasurementDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FloodCoefDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaxVerticalDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PercentSlopeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MeasureStartatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VerticalCountDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionVelocityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionWidthDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionAreaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionQDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionDiffDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionPctErrDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionQualityDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionWetPerimDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionHydRadDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionManningDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionChezyDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UniqueidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SectionSummaryBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LorbeTroProOutputDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LorbeTroProOutputDataSet = New Global.NordaDex.LorbeTroProOutputDataSet()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataTableFrontSheetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet1 = New Global.NordaDex.DataSet1()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.FrontSheetDataSet = New System.Data.DataSet()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SectionSummaryBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LorbeTroProOutputDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LorbeTroProOutputDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableFrontSheetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FrontSheetDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 76)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(747, 488)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView2)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(739, 459)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SNDataGridViewTextBoxColumn, Me.FirmwareVersionDataGridViewTextBoxColumn, Me.FileVersionDataGridViewTextBoxColumn, Me.SectIDDataGridViewTextBoxColumn, Me.UserIDDataGridViewTextBoxColumn, Me.MeternameDataGridViewTextBoxColumn, Me.MeteridDataGridViewTextBoxColumn, Me.MetertypeDataGridViewTextBoxColumn, Me.MeterStandardDataGridViewTextBoxColumn, Me.MeterRevsPulsesDataGridViewTextBoxColumn, Me.MeterConstS1DataGridViewTextBoxColumn, Me.MeterConstO1DataGridViewTextBoxColumn, Me.MeterConstC1DataGridViewTextBoxColumn, Me.MeterConstS2DataGridViewTextBoxColumn, Me.MeterConstO2DataGridViewTextBoxColumn, Me.MeterConstC2DataGridViewTextBoxColumn, Me.MeterConstS3DataGridViewTextBoxColumn, Me.MeterConstO3DataGridViewTextBoxColumn, Me.BegTimeDataGridViewTextBoxColumn, Me.EndTimeDataGridViewTextBoxColumn, Me.MeasTimeDataGridViewTextBoxColumn, Me.LineNotUsedDataGridViewTextBoxColumn, Me.BegGageheightDataGridViewTextBoxColumn, Me.EndGageheightDataGridViewTextBoxColumn, Me.BegStaffheightDataGridViewTextBoxColumn, Me.EndStaffheightDataGridViewTextBoxColumn, Me.EstimatedQDataGridViewTextBoxColumn, Me.AdjustedQDataGridViewTextBoxColumn, Me.MeasuretimeDataGridViewTextBoxColumn, Me.MeasurestandardDataGridViewTextBoxColumn, Me.SoundingWeightDataGridViewTextBoxColumn, Me.MeasureiceDataGridViewTextBoxColumn, Me.FloodMeasurementDataGridViewTextBoxColumn, Me.FloodCoefDataGridViewTextBoxColumn, Me.MaxVerticalDataGridViewTextBoxColumn, Me.PercentSlopeDataGridViewTextBoxColumn, Me.MeasureStartatDataGridViewTextBoxColumn, Me.VerticalCountDataGridViewTextBoxColumn, Me.SectionVelocityDataGridViewTextBoxColumn, Me.SectionWidthDataGridViewTextBoxColumn, Me.SectionAreaDataGridViewTextBoxColumn, Me.SectionQDataGridViewTextBoxColumn, Me.SectionDiffDataGridViewTextBoxColumn, Me.SectionPctErrDataGridViewTextBoxColumn, Me.SectionQualityDataGridViewTextBoxColumn, Me.SectionWetPerimDataGridViewTextBoxColumn, Me.SectionHydRadDataGridViewTextBoxColumn, Me.SectionManningDataGridViewTextBoxColumn, Me.SectionChezyDataGridViewTextBoxColumn, Me.UniqueidDataGridViewTextBoxColumn})
        Me.DataGridView2.DataSource = Me.SectionSummaryBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(6, 248)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowTemplate.Height = 24
        Me.DataGridView2.Size = New System.Drawing.Size(525, 94)
        Me.DataGridView2.TabIndex = 1
        '
        'SNDataGridViewTextBoxColumn
        '
        Me.SNDataGridViewTextBoxColumn.DataPropertyName = "SN"
        Me.SNDataGridViewTextBoxColumn.HeaderText = "SN"
        Me.SNDataGridViewTextBoxColumn.Name = "SNDataGridViewTextBoxColumn"
        '
        'FirmwareVersionDataGridViewTextBoxColumn
        '
        Me.FirmwareVersionDataGridViewTextBoxColumn.DataPropertyName = "FirmwareVersion"
        Me.FirmwareVersionDataGridViewTextBoxColumn.HeaderText = "FirmwareVersion"
        Me.FirmwareVersionDataGridViewTextBoxColumn.Name = "FirmwareVersionDataGridViewTextBoxColumn"
        '
        'FileVersionDataGridViewTextBoxColumn
        '
        Me.FileVersionDataGridViewTextBoxColumn.DataPropertyName = "FileVersion"
        Me.FileVersionDataGridViewTextBoxColumn.HeaderText = "FileVersion"
        Me.FileVersionDataGridViewTextBoxColumn.Name = "FileVersionDataGridViewTextBoxColumn"
        '
        'SectIDDataGridViewTextBoxColumn
        '
        Me.SectIDDataGridViewTextBoxColumn.DataPropertyName = "SectID"
        Me.SectIDDataGridViewTextBoxColumn.HeaderText = "SectID"
        Me.SectIDDataGridViewTextBoxColumn.Name = "SectIDDataGridViewTextBoxColumn"
        '
        'UserIDDataGridViewTextBoxColumn
        '
        Me.UserIDDataGridViewTextBoxColumn.DataPropertyName = "UserID"
        Me.UserIDDataGridViewTextBoxColumn.HeaderText = "UserID"
        Me.UserIDDataGridViewTextBoxColumn.Name = "UserIDDataGridViewTextBoxColumn"
        '
        'MeternameDataGridViewTextBoxColumn
        '
        Me.MeternameDataGridViewTextBoxColumn.DataPropertyName = "Metername"
        Me.MeternameDataGridViewTextBoxColumn.HeaderText = "Metername"
        Me.MeternameDataGridViewTextBoxColumn.Name = "MeternameDataGridViewTextBoxColumn"
        '
        'MeteridDataGridViewTextBoxColumn
        '
        Me.MeteridDataGridViewTextBoxColumn.DataPropertyName = "Meterid"
        Me.MeteridDataGridViewTextBoxColumn.HeaderText = "Meterid"
        Me.MeteridDataGridViewTextBoxColumn.Name = "MeteridDataGridViewTextBoxColumn"
        '
        'MetertypeDataGridViewTextBoxColumn
        '
        Me.MetertypeDataGridViewTextBoxColumn.DataPropertyName = "Metertype"
        Me.MetertypeDataGridViewTextBoxColumn.HeaderText = "Metertype"
        Me.MetertypeDataGridViewTextBoxColumn.Name = "MetertypeDataGridViewTextBoxColumn"
        '
        'MeterStandardDataGridViewTextBoxColumn
        '
        Me.MeterStandardDataGridViewTextBoxColumn.DataPropertyName = "MeterStandard"
        Me.MeterStandardDataGridViewTextBoxColumn.HeaderText = "MeterStandard"
        Me.MeterStandardDataGridViewTextBoxColumn.Name = "MeterStandardDataGridViewTextBoxColumn"
        '
        'MeterRevsPulsesDataGridViewTextBoxColumn
        '
        Me.MeterRevsPulsesDataGridViewTextBoxColumn.DataPropertyName = "MeterRevsPulses"
        Me.MeterRevsPulsesDataGridViewTextBoxColumn.HeaderText = "MeterRevsPulses"
        Me.MeterRevsPulsesDataGridViewTextBoxColumn.Name = "MeterRevsPulsesDataGridViewTextBoxColumn"
        '
        'MeterConstS1DataGridViewTextBoxColumn
        '
        Me.MeterConstS1DataGridViewTextBoxColumn.DataPropertyName = "MeterConstS1"
        Me.MeterConstS1DataGridViewTextBoxColumn.HeaderText = "MeterConstS1"
        Me.MeterConstS1DataGridViewTextBoxColumn.Name = "MeterConstS1DataGridViewTextBoxColumn"
        '
        'MeterConstO1DataGridViewTextBoxColumn
        '
        Me.MeterConstO1DataGridViewTextBoxColumn.DataPropertyName = "MeterConstO1"
        Me.MeterConstO1DataGridViewTextBoxColumn.HeaderText = "MeterConstO1"
        Me.MeterConstO1DataGridViewTextBoxColumn.Name = "MeterConstO1DataGridViewTextBoxColumn"
        '
        'MeterConstC1DataGridViewTextBoxColumn
        '
        Me.MeterConstC1DataGridViewTextBoxColumn.DataPropertyName = "MeterConstC1"
        Me.MeterConstC1DataGridViewTextBoxColumn.HeaderText = "MeterConstC1"
        Me.MeterConstC1DataGridViewTextBoxColumn.Name = "MeterConstC1DataGridViewTextBoxColumn"
        '
        'MeterConstS2DataGridViewTextBoxColumn
        '
        Me.MeterConstS2DataGridViewTextBoxColumn.DataPropertyName = "MeterConstS2"
        Me.MeterConstS2DataGridViewTextBoxColumn.HeaderText = "MeterConstS2"
        Me.MeterConstS2DataGridViewTextBoxColumn.Name = "MeterConstS2DataGridViewTextBoxColumn"
        '
        'MeterConstO2DataGridViewTextBoxColumn
        '
        Me.MeterConstO2DataGridViewTextBoxColumn.DataPropertyName = "MeterConstO2"
        Me.MeterConstO2DataGridViewTextBoxColumn.HeaderText = "MeterConstO2"
        Me.MeterConstO2DataGridViewTextBoxColumn.Name = "MeterConstO2DataGridViewTextBoxColumn"
        '
        'MeterConstC2DataGridViewTextBoxColumn
        '
        Me.MeterConstC2DataGridViewTextBoxColumn.DataPropertyName = "MeterConstC2"
        Me.MeterConstC2DataGridViewTextBoxColumn.HeaderText = "MeterConstC2"
        Me.MeterConstC2DataGridViewTextBoxColumn.Name = "MeterConstC2DataGridViewTextBoxColumn"
        '
        'MeterConstS3DataGridViewTextBoxColumn
        '
        Me.MeterConstS3DataGridViewTextBoxColumn.DataPropertyName = "MeterConstS3"
        Me.MeterConstS3DataGridViewTextBoxColumn.HeaderText = "MeterConstS3"
        Me.MeterConstS3DataGridViewTextBoxColumn.Name = "MeterConstS3DataGridViewTextBoxColumn"
        '
        'MeterConstO3DataGridViewTextBoxColumn
        '
        Me.MeterConstO3DataGridViewTextBoxColumn.DataPropertyName = "MeterConstO3"
        Me.MeterConstO3DataGridViewTextBoxColumn.HeaderText = "MeterConstO3"
        Me.MeterConstO3DataGridViewTextBoxColumn.Name = "MeterConstO3DataGridViewTextBoxColumn"
        '
        'BegTimeDataGridViewTextBoxColumn
        '
        Me.BegTimeDataGridViewTextBoxColumn.DataPropertyName = "BegTime"
        Me.BegTimeDataGridViewTextBoxColumn.HeaderText = "BegTime"
        Me.BegTimeDataGridViewTextBoxColumn.Name = "BegTimeDataGridViewTextBoxColumn"
        '
        'EndTimeDataGridViewTextBoxColumn
        '
        Me.EndTimeDataGridViewTextBoxColumn.DataPropertyName = "EndTime"
        Me.EndTimeDataGridViewTextBoxColumn.HeaderText = "EndTime"
        Me.EndTimeDataGridViewTextBoxColumn.Name = "EndTimeDataGridViewTextBoxColumn"
        '
        'MeasTimeDataGridViewTextBoxColumn
        '
        Me.MeasTimeDataGridViewTextBoxColumn.DataPropertyName = "MeasTime"
        Me.MeasTimeDataGridViewTextBoxColumn.HeaderText = "MeasTime"
        Me.MeasTimeDataGridViewTextBoxColumn.Name = "MeasTimeDataGridViewTextBoxColumn"
        '
        'LineNotUsedDataGridViewTextBoxColumn
        '
        Me.LineNotUsedDataGridViewTextBoxColumn.DataPropertyName = "LineNotUsed"
        Me.LineNotUsedDataGridViewTextBoxColumn.HeaderText = "LineNotUsed"
        Me.LineNotUsedDataGridViewTextBoxColumn.Name = "LineNotUsedDataGridViewTextBoxColumn"
        '
        'BegGageheightDataGridViewTextBoxColumn
        '
        Me.BegGageheightDataGridViewTextBoxColumn.DataPropertyName = "BegGageheight"
        Me.BegGageheightDataGridViewTextBoxColumn.HeaderText = "BegGageheight"
        Me.BegGageheightDataGridViewTextBoxColumn.Name = "BegGageheightDataGridViewTextBoxColumn"
        '
        'EndGageheightDataGridViewTextBoxColumn
        '
        Me.EndGageheightDataGridViewTextBoxColumn.DataPropertyName = "EndGageheight"
        Me.EndGageheightDataGridViewTextBoxColumn.HeaderText = "EndGageheight"
        Me.EndGageheightDataGridViewTextBoxColumn.Name = "EndGageheightDataGridViewTextBoxColumn"
        '
        'BegStaffheightDataGridViewTextBoxColumn
        '
        Me.BegStaffheightDataGridViewTextBoxColumn.DataPropertyName = "BegStaffheight"
        Me.BegStaffheightDataGridViewTextBoxColumn.HeaderText = "BegStaffheight"
        Me.BegStaffheightDataGridViewTextBoxColumn.Name = "BegStaffheightDataGridViewTextBoxColumn"
        '
        'EndStaffheightDataGridViewTextBoxColumn
        '
        Me.EndStaffheightDataGridViewTextBoxColumn.DataPropertyName = "EndStaffheight"
        Me.EndStaffheightDataGridViewTextBoxColumn.HeaderText = "EndStaffheight"
        Me.EndStaffheightDataGridViewTextBoxColumn.Name = "EndStaffheightDataGridViewTextBoxColumn"
        '
        'EstimatedQDataGridViewTextBoxColumn
        '
        Me.EstimatedQDataGridViewTextBoxColumn.DataPropertyName = "EstimatedQ"
        Me.EstimatedQDataGridViewTextBoxColumn.HeaderText = "EstimatedQ"
        Me.EstimatedQDataGridViewTextBoxColumn.Name = "EstimatedQDataGridViewTextBoxColumn"
        '
        'AdjustedQDataGridViewTextBoxColumn
        '
        Me.AdjustedQDataGridViewTextBoxColumn.DataPropertyName = "AdjustedQ"
        Me.AdjustedQDataGridViewTextBoxColumn.HeaderText = "AdjustedQ"
        Me.AdjustedQDataGridViewTextBoxColumn.Name = "AdjustedQDataGridViewTextBoxColumn"
        '
        'MeasuretimeDataGridViewTextBoxColumn
        '
        Me.MeasuretimeDataGridViewTextBoxColumn.DataPropertyName = "Measuretime"
        Me.MeasuretimeDataGridViewTextBoxColumn.HeaderText = "Measuretime"
        Me.MeasuretimeDataGridViewTextBoxColumn.Name = "MeasuretimeDataGridViewTextBoxColumn"
        '
        'MeasurestandardDataGridViewTextBoxColumn
        '
        Me.MeasurestandardDataGridViewTextBoxColumn.DataPropertyName = "Measurestandard"
        Me.MeasurestandardDataGridViewTextBoxColumn.HeaderText = "Measurestandard"
        Me.MeasurestandardDataGridViewTextBoxColumn.Name = "MeasurestandardDataGridViewTextBoxColumn"
        '
        'SoundingWeightDataGridViewTextBoxColumn
        '
        Me.SoundingWeightDataGridViewTextBoxColumn.DataPropertyName = "SoundingWeight"
        Me.SoundingWeightDataGridViewTextBoxColumn.HeaderText = "SoundingWeight"
        Me.SoundingWeightDataGridViewTextBoxColumn.Name = "SoundingWeightDataGridViewTextBoxColumn"
        '
        'MeasureiceDataGridViewTextBoxColumn
        '
        Me.MeasureiceDataGridViewTextBoxColumn.DataPropertyName = "Measureice"
        Me.MeasureiceDataGridViewTextBoxColumn.HeaderText = "Measureice"
        Me.MeasureiceDataGridViewTextBoxColumn.Name = "MeasureiceDataGridViewTextBoxColumn"
        '
        'FloodMeasurementDataGridViewTextBoxColumn
        '
        Me.FloodMeasurementDataGridViewTextBoxColumn.DataPropertyName = "FloodMeasurement"
        Me.FloodMeasurementDataGridViewTextBoxColumn.HeaderText = "FloodMeasurement"
        Me.FloodMeasurementDataGridViewTextBoxColumn.Name = "FloodMeasurementDataGridViewTextBoxColumn"
        '
        'FloodCoefDataGridViewTextBoxColumn
        '
        Me.FloodCoefDataGridViewTextBoxColumn.DataPropertyName = "FloodCoef"
        Me.FloodCoefDataGridViewTextBoxColumn.HeaderText = "FloodCoef"
        Me.FloodCoefDataGridViewTextBoxColumn.Name = "FloodCoefDataGridViewTextBoxColumn"
        '
        'MaxVerticalDataGridViewTextBoxColumn
        '
        Me.MaxVerticalDataGridViewTextBoxColumn.DataPropertyName = "MaxVertical"
        Me.MaxVerticalDataGridViewTextBoxColumn.HeaderText = "MaxVertical"
        Me.MaxVerticalDataGridViewTextBoxColumn.Name = "MaxVerticalDataGridViewTextBoxColumn"
        '
        'PercentSlopeDataGridViewTextBoxColumn
        '
        Me.PercentSlopeDataGridViewTextBoxColumn.DataPropertyName = "PercentSlope"
        Me.PercentSlopeDataGridViewTextBoxColumn.HeaderText = "PercentSlope"
        Me.PercentSlopeDataGridViewTextBoxColumn.Name = "PercentSlopeDataGridViewTextBoxColumn"
        '
        'MeasureStartatDataGridViewTextBoxColumn
        '
        Me.MeasureStartatDataGridViewTextBoxColumn.DataPropertyName = "MeasureStartat"
        Me.MeasureStartatDataGridViewTextBoxColumn.HeaderText = "MeasureStartat"
        Me.MeasureStartatDataGridViewTextBoxColumn.Name = "MeasureStartatDataGridViewTextBoxColumn"
        '
        'VerticalCountDataGridViewTextBoxColumn
        '
        Me.VerticalCountDataGridViewTextBoxColumn.DataPropertyName = "VerticalCount"
        Me.VerticalCountDataGridViewTextBoxColumn.HeaderText = "VerticalCount"
        Me.VerticalCountDataGridViewTextBoxColumn.Name = "VerticalCountDataGridViewTextBoxColumn"
        '
        'SectionVelocityDataGridViewTextBoxColumn
        '
        Me.SectionVelocityDataGridViewTextBoxColumn.DataPropertyName = "SectionVelocity"
        Me.SectionVelocityDataGridViewTextBoxColumn.HeaderText = "SectionVelocity"
        Me.SectionVelocityDataGridViewTextBoxColumn.Name = "SectionVelocityDataGridViewTextBoxColumn"
        '
        'SectionWidthDataGridViewTextBoxColumn
        '
        Me.SectionWidthDataGridViewTextBoxColumn.DataPropertyName = "SectionWidth"
        Me.SectionWidthDataGridViewTextBoxColumn.HeaderText = "SectionWidth"
        Me.SectionWidthDataGridViewTextBoxColumn.Name = "SectionWidthDataGridViewTextBoxColumn"
        '
        'SectionAreaDataGridViewTextBoxColumn
        '
        Me.SectionAreaDataGridViewTextBoxColumn.DataPropertyName = "SectionArea"
        Me.SectionAreaDataGridViewTextBoxColumn.HeaderText = "SectionArea"
        Me.SectionAreaDataGridViewTextBoxColumn.Name = "SectionAreaDataGridViewTextBoxColumn"
        '
        'SectionQDataGridViewTextBoxColumn
        '
        Me.SectionQDataGridViewTextBoxColumn.DataPropertyName = "SectionQ"
        Me.SectionQDataGridViewTextBoxColumn.HeaderText = "SectionQ"
        Me.SectionQDataGridViewTextBoxColumn.Name = "SectionQDataGridViewTextBoxColumn"
        '
        'SectionDiffDataGridViewTextBoxColumn
        '
        Me.SectionDiffDataGridViewTextBoxColumn.DataPropertyName = "SectionDiff"
        Me.SectionDiffDataGridViewTextBoxColumn.HeaderText = "SectionDiff"
        Me.SectionDiffDataGridViewTextBoxColumn.Name = "SectionDiffDataGridViewTextBoxColumn"
        '
        'SectionPctErrDataGridViewTextBoxColumn
        '
        Me.SectionPctErrDataGridViewTextBoxColumn.DataPropertyName = "SectionPctErr"
        Me.SectionPctErrDataGridViewTextBoxColumn.HeaderText = "SectionPctErr"
        Me.SectionPctErrDataGridViewTextBoxColumn.Name = "SectionPctErrDataGridViewTextBoxColumn"
        '
        'SectionQualityDataGridViewTextBoxColumn
        '
        Me.SectionQualityDataGridViewTextBoxColumn.DataPropertyName = "SectionQuality"
        Me.SectionQualityDataGridViewTextBoxColumn.HeaderText = "SectionQuality"
        Me.SectionQualityDataGridViewTextBoxColumn.Name = "SectionQualityDataGridViewTextBoxColumn"
        '
        'SectionWetPerimDataGridViewTextBoxColumn
        '
        Me.SectionWetPerimDataGridViewTextBoxColumn.DataPropertyName = "SectionWetPerim"
        Me.SectionWetPerimDataGridViewTextBoxColumn.HeaderText = "SectionWetPerim"
        Me.SectionWetPerimDataGridViewTextBoxColumn.Name = "SectionWetPerimDataGridViewTextBoxColumn"
        '
        'SectionHydRadDataGridViewTextBoxColumn
        '
        Me.SectionHydRadDataGridViewTextBoxColumn.DataPropertyName = "SectionHydRad"
        Me.SectionHydRadDataGridViewTextBoxColumn.HeaderText = "SectionHydRad"
        Me.SectionHydRadDataGridViewTextBoxColumn.Name = "SectionHydRadDataGridViewTextBoxColumn"
        '
        'SectionManningDataGridViewTextBoxColumn
        '
        Me.SectionManningDataGridViewTextBoxColumn.DataPropertyName = "SectionManning"
        Me.SectionManningDataGridViewTextBoxColumn.HeaderText = "SectionManning"
        Me.SectionManningDataGridViewTextBoxColumn.Name = "SectionManningDataGridViewTextBoxColumn"
        '
        'SectionChezyDataGridViewTextBoxColumn
        '
        Me.SectionChezyDataGridViewTextBoxColumn.DataPropertyName = "SectionChezy"
        Me.SectionChezyDataGridViewTextBoxColumn.HeaderText = "SectionChezy"
        Me.SectionChezyDataGridViewTextBoxColumn.Name = "SectionChezyDataGridViewTextBoxColumn"
        '
        'UniqueidDataGridViewTextBoxColumn
        '
        Me.UniqueidDataGridViewTextBoxColumn.DataPropertyName = "uniqueid"
        Me.UniqueidDataGridViewTextBoxColumn.HeaderText = "uniqueid"
        Me.UniqueidDataGridViewTextBoxColumn.Name = "UniqueidDataGridViewTextBoxColumn"
        '
        'SectionSummaryBindingSource
        '
        Me.SectionSummaryBindingSource.DataMember = "SectionSummary"
        Me.SectionSummaryBindingSource.DataSource = Me.LorbeTroProOutputDataSetBindingSource
        '
        'LorbeTroProOutputDataSetBindingSource
        '
        Me.LorbeTroProOutputDataSetBindingSource.DataSource = Me.LorbeTroProOutputDataSet
        Me.LorbeTroProOutputDataSetBindingSource.Position = 0
        '
        'LorbeTroProOutputDataSet
        '
        Me.LorbeTroProOutputDataSet.DataSetName = "LorbeTroProOutputDataSet"
        Me.LorbeTroProOutputDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.DataSource = Me.DataTableFrontSheetBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(22, 26)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.Size = New System.Drawing.Size(510, 216)
        Me.DataGridView1.TabIndex = 0
        '
        'DataTableFrontSheetBindingSource
        '
        Me.DataTableFrontSheetBindingSource.DataSource = Me.DataSet1BindingSource
        Me.DataTableFrontSheetBindingSource.Position = 0
        '
        'DataSet1BindingSource
        '
        Me.DataSet1BindingSource.DataSource = Me.LorbeTroProOutputDataSet
        Me.DataSet1BindingSource.Position = 0
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(739, 459)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'FrontSheetDataSet
        '
        Me.FrontSheetDataSet.DataSetName = "FrontSheetDataSet"
        '
        'frmFrontSheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(747, 563)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFrontSheet"
        Me.Text = "Front Sheet"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SectionSummaryBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LorbeTroProOutputDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LorbeTroProOutputDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFrontSheetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FrontSheetDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FrontSheetDataSet As System.Data.DataSet
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents SNDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirmwareVersionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FileVersionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeternameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeteridDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MetertypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterStandardDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterRevsPulsesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterConstS1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterConstO1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterConstC1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterConstS2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterConstO2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterConstC2DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterConstS3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeterConstO3DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BegTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeasTimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LineNotUsedDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BegGageheightDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndGageheightDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BegStaffheightDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndStaffheightDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EstimatedQDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdjustedQDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeasuretimeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeasurestandardDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SoundingWeightDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeasureiceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FloodMeasurementDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FloodCoefDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaxVerticalDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PercentSlopeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MeasureStartatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VerticalCountDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionVelocityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionWidthDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionAreaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionQDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionDiffDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionPctErrDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionQualityDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionWetPerimDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionHydRadDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionManningDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionChezyDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UniqueidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SectionSummaryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LorbeTroProOutputDataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LorbeTroProOutputDataSet As Global.NordaDex.LorbeTroProOutputDataSet
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataTableFrontSheetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataSet1 As Global.NordaDex.DataSet1
End Class
