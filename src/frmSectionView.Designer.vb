<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSectionView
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ChartSection = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageVerticals = New System.Windows.Forms.TabPage()
        Me.dgvVerticals = New System.Windows.Forms.DataGridView()
        Me.TabPageObservations = New System.Windows.Forms.TabPage()
        Me.dgvObservations = New System.Windows.Forms.DataGridView()
        Me.TabPageSummary = New System.Windows.Forms.TabPage()
        Me.dgvSummary = New System.Windows.Forms.DataGridView()
        Me.LorbeTroProOutputDataSet = New Global.NordaDex.LorbeTroProOutputDataSet()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.ChartSection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPageVerticals.SuspendLayout()
        CType(Me.dgvVerticals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageObservations.SuspendLayout()
        CType(Me.dgvObservations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSummary.SuspendLayout()
        CType(Me.dgvSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LorbeTroProOutputDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ChartSection)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(684, 562)
        Me.SplitContainer1.SplitterDistance = 340
        Me.SplitContainer1.TabIndex = 0
        '
        'ChartSection
        '
        ChartArea1.AxisX.LabelStyle.Enabled = False
        ChartArea1.AxisY.Title = "Velocity"
        ChartArea1.AxisY2.Title = "Discharge %"
        ChartArea1.Name = "ChartArea1"
        ChartArea2.AlignWithChartArea = "ChartArea1"
        ChartArea2.AxisY.IsReversed = True
        ChartArea2.AxisY.Title = "Depth"
        ChartArea2.Name = "ChartArea2"
        Me.ChartSection.ChartAreas.Add(ChartArea1)
        Me.ChartSection.ChartAreas.Add(ChartArea2)
        Me.ChartSection.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend1.Name = "Legend1"
        Me.ChartSection.Legends.Add(Legend1)
        Me.ChartSection.Location = New System.Drawing.Point(0, 0)
        Me.ChartSection.Name = "ChartSection"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Green
        Series1.Legend = "Legend1"
        Series1.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Circle
        Series1.Name = "Velocity"
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Red
        Series2.Legend = "Legend1"
        Series2.Name = "Discharge"
        Series2.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series3.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Series3.Legend = "Legend1"
        Series3.Name = "Target"
        Series3.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Series4.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Series4.BackSecondaryColor = System.Drawing.Color.CornflowerBlue
        Series4.ChartArea = "ChartArea2"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series4.Color = System.Drawing.Color.White
        Series4.Legend = "Legend1"
        Series4.Name = "Depth"
        Series5.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.TopBottom
        Series5.BackSecondaryColor = System.Drawing.Color.Silver
        Series5.ChartArea = "ChartArea2"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series5.Color = System.Drawing.Color.White
        Series5.Legend = "Legend1"
        Series5.LegendText = "Ice Draft"
        Series5.Name = "IceDraft"
        Series6.ChartArea = "ChartArea2"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series6.IsVisibleInLegend = False
        Series6.Legend = "Legend1"
        Series6.MarkerColor = System.Drawing.Color.LightSteelBlue
        Series6.Name = "ObsDepth0"
        Series7.ChartArea = "ChartArea2"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series7.Legend = "Legend1"
        Series7.LegendText = "Obs Depth 0.2"
        Series7.MarkerColor = System.Drawing.Color.CornflowerBlue
        Series7.Name = "ObsDepth2"
        Series8.ChartArea = "ChartArea2"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series8.Legend = "Legend1"
        Series8.LegendText = "Obs Depth 0.6"
        Series8.MarkerColor = System.Drawing.Color.RoyalBlue
        Series8.Name = "ObsDepth6"
        Series9.ChartArea = "ChartArea2"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series9.Legend = "Legend1"
        Series9.LegendText = "Obs Depth 0.8"
        Series9.MarkerColor = System.Drawing.Color.MidnightBlue
        Series9.Name = "ObsDepth8"
        Me.ChartSection.Series.Add(Series1)
        Me.ChartSection.Series.Add(Series2)
        Me.ChartSection.Series.Add(Series3)
        Me.ChartSection.Series.Add(Series4)
        Me.ChartSection.Series.Add(Series5)
        Me.ChartSection.Series.Add(Series6)
        Me.ChartSection.Series.Add(Series7)
        Me.ChartSection.Series.Add(Series8)
        Me.ChartSection.Series.Add(Series9)
        Me.ChartSection.Size = New System.Drawing.Size(684, 340)
        Me.ChartSection.TabIndex = 0
        Me.ChartSection.Text = "Section Chart"
        Title1.Name = "Title1"
        Me.ChartSection.Titles.Add(Title1)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageVerticals)
        Me.TabControl1.Controls.Add(Me.TabPageObservations)
        Me.TabControl1.Controls.Add(Me.TabPageSummary)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(684, 218)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageVerticals
        '
        Me.TabPageVerticals.Controls.Add(Me.dgvVerticals)
        Me.TabPageVerticals.Location = New System.Drawing.Point(4, 22)
        Me.TabPageVerticals.Name = "TabPageVerticals"
        Me.TabPageVerticals.Size = New System.Drawing.Size(676, 192)
        Me.TabPageVerticals.TabIndex = 0
        Me.TabPageVerticals.Text = "Verticals"
        Me.TabPageVerticals.UseVisualStyleBackColor = True
        '
        'dgvVerticals
        '
        Me.dgvVerticals.AllowUserToAddRows = False
        Me.dgvVerticals.AllowUserToDeleteRows = False
        Me.dgvVerticals.DataMember = "VerticalData"
        Me.dgvVerticals.DataSource = Me.LorbeTroProOutputDataSet
        Me.dgvVerticals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvVerticals.Location = New System.Drawing.Point(0, 0)
        Me.dgvVerticals.Name = "dgvVerticals"
        Me.dgvVerticals.ReadOnly = True
        Me.dgvVerticals.Size = New System.Drawing.Size(676, 192)
        Me.dgvVerticals.TabIndex = 0
        '
        'TabPageObservations
        '
        Me.TabPageObservations.Controls.Add(Me.dgvObservations)
        Me.TabPageObservations.Location = New System.Drawing.Point(4, 22)
        Me.TabPageObservations.Name = "TabPageObservations"
        Me.TabPageObservations.Size = New System.Drawing.Size(676, 192)
        Me.TabPageObservations.TabIndex = 1
        Me.TabPageObservations.Text = "Observations"
        Me.TabPageObservations.UseVisualStyleBackColor = True
        '
        'dgvObservations
        '
        Me.dgvObservations.AllowUserToAddRows = False
        Me.dgvObservations.AllowUserToDeleteRows = False
        Me.dgvObservations.DataMember = "Observation"
        Me.dgvObservations.DataSource = Me.LorbeTroProOutputDataSet
        Me.dgvObservations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvObservations.Location = New System.Drawing.Point(0, 0)
        Me.dgvObservations.Name = "dgvObservations"
        Me.dgvObservations.ReadOnly = True
        Me.dgvObservations.Size = New System.Drawing.Size(676, 192)
        Me.dgvObservations.TabIndex = 0
        '
        'TabPageSummary
        '
        Me.TabPageSummary.Controls.Add(Me.dgvSummary)
        Me.TabPageSummary.Location = New System.Drawing.Point(4, 22)
        Me.TabPageSummary.Name = "TabPageSummary"
        Me.TabPageSummary.Size = New System.Drawing.Size(676, 192)
        Me.TabPageSummary.TabIndex = 2
        Me.TabPageSummary.Text = "Summary"
        Me.TabPageSummary.UseVisualStyleBackColor = True
        '
        'dgvSummary
        '
        Me.dgvSummary.AllowUserToAddRows = False
        Me.dgvSummary.AllowUserToDeleteRows = False
        Me.dgvSummary.DataMember = "SectionSummary"
        Me.dgvSummary.DataSource = Me.LorbeTroProOutputDataSet
        Me.dgvSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSummary.Location = New System.Drawing.Point(0, 0)
        Me.dgvSummary.Name = "dgvSummary"
        Me.dgvSummary.ReadOnly = True
        Me.dgvSummary.Size = New System.Drawing.Size(676, 192)
        Me.dgvSummary.TabIndex = 0
        '
        'LorbeTroProOutputDataSet
        '
        Me.LorbeTroProOutputDataSet.DataSetName = "LorbeTroProOutputDataSet"
        Me.LorbeTroProOutputDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmSectionView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 562)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmSectionView"
        Me.Text = "Section View"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.ChartSection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageVerticals.ResumeLayout(False)
        CType(Me.dgvVerticals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageObservations.ResumeLayout(False)
        CType(Me.dgvObservations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageSummary.ResumeLayout(False)
        CType(Me.dgvSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LorbeTroProOutputDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ChartSection As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageVerticals As System.Windows.Forms.TabPage
    Friend WithEvents dgvVerticals As System.Windows.Forms.DataGridView
    Friend WithEvents TabPageObservations As System.Windows.Forms.TabPage
    Friend WithEvents dgvObservations As System.Windows.Forms.DataGridView
    Friend WithEvents TabPageSummary As System.Windows.Forms.TabPage
    Friend WithEvents dgvSummary As System.Windows.Forms.DataGridView
    Friend WithEvents LorbeTroProOutputDataSet As Global.NordaDex.LorbeTroProOutputDataSet
End Class
