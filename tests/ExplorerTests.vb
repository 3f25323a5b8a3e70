Imports System.Drawing
Imports System.Reflection
Imports System.Runtime.ExceptionServices

''' <summary>
''' The Section Explorer's jobs, run from the program's own start on a copy of the sample sections
''' in tests/data/sections: the home folder holds a "River" folder with SECT01.CSV (open water)
''' and SECT02.CSV (under ice).
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ExplorerTests

    ''' <summary>
    ''' Per-test home folder under the temp path; the GUID keeps every run's folder separate, and
    ''' TearDown deletes it with everything in it.
    ''' </summary>
    Private mRoot As String
    ''' <summary>
    ''' River subfolder inside the home folder, holding the copied sample sections. Most jobs open
    ''' it through its tree node.
    ''' </summary>
    Private mRiver As String

    ''' <summary>
    ''' Builds a fresh home folder, then sets the program's settings before its Main runs, so the
    ''' program opens straight onto that folder.
    ''' </summary>
    <SetUp>
    Public Sub SetUp()
        ' The "N" format writes the GUID as 32 hex digits with no hyphens, so the name works as a
        ' single folder name.
        mRoot = Path.Combine(Path.GetTempPath(), "ExplorerTests_" & Guid.NewGuid().ToString("N"))
        mRiver = Path.Combine(mRoot, "River")
        Directory.CreateDirectory(mRiver)
        ' The sample files sit two folders above the test output folder, under data/sections.
        ' Every file there is copied, so River starts with exactly those files.
        For Each strFile In Directory.GetFiles(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "data", "sections"))
            File.Copy(strFile, Path.Combine(mRiver, Path.GetFileName(strFile)))
        Next
        ' My.Settings is the program's global settings object, read when the program starts. The
        ' cbxShow flags hide .txt and .xml files from the list, and Details view gives the columns
        ' Job1 reads.
        With Global.NordaDex.My.Settings
            .FirstTimeStartup = False
            .ImportToFolderPath = mRoot
            .HomeFolderPath = mRoot
            .OpenDefaultFolderOnStartup = True
            .UpdateLastDate = Today
            .StartDownloadOnOpen = False
            .cbxShowTXTChecked = False
            .cbxShowXMLChecked = False
            .frmMainExplorerListViewView = View.Details
        End With
    End Sub

    ''' <summary>The program saved these settings on closing; other fixtures start from the defaults.</summary>
    <TearDown>
    Public Sub TearDown()
        ' Recursive delete. It also removes anything a job wrote, such as the saved XML, the chart
        ' image and moved folders.
        Directory.Delete(mRoot, True)
        ' Reset puts every setting back to its default, including the sizes and views the program
        ' saved while closing.
        Global.NordaDex.My.Settings.Reset()
    End Sub

    ' ---- Jobs ----

    <Test>
    Public Sub Job1_ClickingAFolderListsItsSections()
        Global.NordaDex.My.Settings.ImportToFolderPath = mRiver
        RunExplorer(Sub(f)
                        ' The root node shows the full home path, not just the folder name.
                        Assert.AreEqual(mRoot, f.TreeView.Nodes(0).Text)
                        Dim river As TreeNode = f.TreeView.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "River")
                        ' Calling the protected OnNodeMouseClick raises NodeMouseClick, so the
                        ' form's click handler runs. Setting SelectedNode alone would not raise
                        ' that event.
                        Raise(f.TreeView, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(river, MouseButtons.Left, 1, 0, 0))
                        Dim item As ListViewItem = f.ListViewSections.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "SECT01.CSV")
                        ' The second column matches the SectionQ value the parser reads (10.43 for
                        ' SECT02 in the list test). The rest are the begin time, the section ID
                        ' and the type label. Take(6) ignores any further columns.
                        Assert.AreEqual({"SECT01.CSV", "9.58", "3/5/2012 10:30", "MILLCRK01", "LorbeTro Section", "JS"},
                                        item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(6).Select(Function(s) s.Text).ToArray())
                        ' Two items only: River holds just the two CSV files, since SetUp hides
                        ' .txt and .xml files.
                        Assert.AreEqual(2, f.ListViewSections.Items.Count)
                        ' The form keeps the clicked node in this field, and its file commands use
                        ' it.
                        Assert.AreSame(river, f.tvnTreeViewSelectedNode)
                        f.ToolStripViewHomeButton.PerformClick()
                        Assert.AreEqual(mRoot, f.TreeView.Nodes(0).Text)
                    End Sub)
    End Sub

    <Test>
    Public Sub Job2_SelectingAFilePreviewsItsTextAndChart()
        ' Each job receives the running explorer form from RunExplorer.
        RunExplorer(Sub(f)
                        SelectFile(f, "SECT01.CSV")
                        StringAssert.StartsWith("<csv>", f.rtbMainExplorerPreview.Text)
                        ' One point per vertical. SECT01 has 7, the same count the section view
                        ' shows in Job4. Points(3) is the fourth vertical.
                        Assert.AreEqual(7, f.ChartPreview2.Series("Velocity").Points.Count)
                        Assert.AreEqual(0.927, f.ChartPreview2.Series("Velocity").Points(3).YValues(0), 0.0001)
                        ' Each depth series holds one point. 0.52 and 2.08 are 0.2 and 0.8 of a
                        ' 2.6 depth (0.2 × 2.6, 0.8 × 2.6), which fits the series names.
                        Assert.AreEqual({0.52, 2.08}, f.ChartPreview2.Series("ObsDepth2").Points.Concat(f.ChartPreview2.Series("ObsDepth8").Points).Select(Function(p) p.YValues(0)).ToArray())
                        StringAssert.StartsWith("Section: MILLCRK01", f.ChartPreview2.Titles(0).Text)
                        ' And, not AndAlso, so both Enabled values are read. Both menu items must
                        ' be on once a parsed section is previewed.
                        Assert.IsTrue(f.SaveAsToolStripMenuItem.Enabled And f.ExportToExcelToolStripMenuItem.Enabled)
                    End Sub)
    End Sub

    <Test>
    Public Sub Job3_SaveAsWritesTheParsedSectionAsXmlAndACopyThatReadsAsASection()
        RunExplorer(Sub(f)
                        SelectFile(f, "SECT02.CSV")
                        ' The Using disposes the answering timer as soon as the click returns, so
                        ' no later dialog gets answered by it.
                        Using AnswerFileDialog("SECT02.CSV", "SECT02.xml")
                            f.SaveAsToolStripMenuItem.PerformClick()
                        End Using
                        ' A new typed data set, filled only from the written file, so the counts
                        ' come from the XML and not from the form's own data set.
                        Dim saved As New Global.NordaDex.LorbeTroProOutputDataSet()
                        saved.ReadXml(Path.Combine(mRiver, "SECT02.xml"))
                        Assert.AreEqual("BEARCRK02", saved.SectionSummary(0).SectID)
                        Assert.AreEqual(6, saved.VerticalData.Count)
                        ' Five observations over six verticals. The parser test shows the first
                        ' vertical has none and the third has two.
                        Assert.AreEqual(5, saved.Observation.Count)

                        SelectFile(f, "SECT02.CSV")
                        Using AnswerFileDialog("SECT02.CSV", "SECT02copy.csv")
                            f.SaveAsToolStripMenuItem.PerformClick()
                        End Using
                        ' The copy, saved under a .csv name, parses as a section again: success
                        ' returns text starting "Section " followed by the section ID.
                        StringAssert.StartsWith("Section BEARCRK02", f.ParseLorbeTroOutputToXMLFile(Path.Combine(mRiver, "SECT02copy.csv"), Nothing, False))
                    End Sub)
    End Sub

    <Test>
    Public Sub Job4_SectionViewShowsChartAndValues_TextViewReloads()
        RunExplorer(Sub(f)
                        SelectFile(f, "SECT01.CSV")
                        ' Single fails if the Graph button opens no section view, or more than
                        ' one.
                        f.GraphToolStripButton.PerformClick()
                        Dim view As frmSectionView = Application.OpenForms.OfType(Of frmSectionView)().Single()
                        Assert.AreEqual(7, view.ChartSection.Series("Depth").Points.Count)
                        ' One grid row per vertical, matching the 7 chart points.
                        Assert.AreEqual(7, view.dgvVerticals.Rows.Count)

                        f.OpenAsTextToolStripMenuItem.PerformClick()
                        ' The text view is the program's default instance of frmLorbeTroOutput, so
                        ' this reads the same form the menu showed.
                        Dim output As frmLorbeTroOutput = Global.NordaDex.My.MyProject.Forms.frmLorbeTroOutput
                        Assert.IsTrue(output.Visible)
                        StringAssert.Contains("MILLCRK01", output.rtbLorbeTroOutput.Text)
                        ' Setting propFilePath reloads the text box at once; no button click is
                        ' needed to show SECT02.
                        output.propFilePath = Path.Combine(mRiver, "SECT02.CSV")
                        StringAssert.Contains("BEARCRK02", output.rtbLorbeTroOutput.Text)
                    End Sub)
    End Sub

    <Test>
    Public Sub Job5_ReportOpensTheFrontSheetWithTheSection()
        RunExplorer(Sub(f)
                        SelectFile(f, "SECT01.CSV")
                        f.ReportExportToolStripMenuItem.PerformClick()
                        Dim sheet As frmFrontSheet = Global.NordaDex.My.MyProject.Forms.frmFrontSheet
                        Assert.IsTrue(sheet.Visible)
                        ' Both grids start with the selected section: DataGridView2 through its
                        ' SectID column, DataGridView1 through StationNumber.
                        Assert.AreEqual("MILLCRK01", sheet.DataGridView2.Rows(0).Cells("SectIDDataGridViewTextBoxColumn").Value)
                        Assert.AreEqual("MILLCRK01", sheet.DataGridView1.Rows(0).Cells("StationNumber").Value)
                    End Sub)
    End Sub

    <Test>
    Public Sub Job6_MoveAndDeleteFiles()
        ' Created before the program starts, so the tree already shows "Other" when the
        ' delete-folder step looks for it.
        Dim other As String = Directory.CreateDirectory(Path.Combine(mRoot, "Other")).FullName
        RunExplorer(Sub(f)
                        SelectFile(f, "SECT02.CSV")
                        ' The move uses this preset path once the folder browser is answered
                        ' inside the Dialogs scope.
                        f.FolderBrowserDialog1.SelectedPath = other
                        Using New Dialogs()
                            f.MoveToolStripMenuItem.PerformClick()
                        End Using
                        Assert.IsTrue(File.Exists(Path.Combine(other, "SECT02.CSV")))

                        ' Delete asks first; on Yes Mono's runtime deletes at once, with no recycle bin.
                        SelectFile(f, "SECT01.CSV")
                        Using d As New Dialogs(DialogResult.No)
                            f.DeleteToolStripMenuItem.PerformClick()
                            ' The recorded confirmation ends with its buttons, so this checks that
                            ' the delete asks a Yes/No question.
                            StringAssert.EndsWith("Yes No", d.Seen.FirstOrDefault())
                        End Using
                        Assert.IsTrue(File.Exists(Path.Combine(mRiver, "SECT01.CSV")))
                        Using New Dialogs(DialogResult.Yes)
                            f.DeleteToolStripMenuItem.PerformClick()
                        End Using
                        Assert.IsFalse(File.Exists(Path.Combine(mRiver, "SECT01.CSV")))
                        ' The list ends empty because SECT02 was moved to Other earlier, which
                        ' left SECT01 as River's only file.
                        Assert.AreEqual(0, f.ListViewSections.Items.Count)
                        ' The preview is cleared along with the deleted file.
                        Assert.AreEqual("", f.rtbMainExplorerPreview.Text)

                        ' So does Delete Folder.
                        Dim folder As TreeNode = f.TreeView.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "Other")
                        ' Selects Other, so Delete Folder acts on it rather than on River.
                        Raise(f.TreeView, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(folder, MouseButtons.Left, 1, 0, 0))
                        Using New Dialogs(DialogResult.No)
                            f.DeleteFolderToolStripMenuItem.PerformClick()
                        End Using
                        Assert.IsTrue(Directory.Exists(other))
                        Using New Dialogs(DialogResult.Yes)
                            f.DeleteFolderToolStripMenuItem.PerformClick()
                        End Using
                        Assert.IsFalse(Directory.Exists(other))
                    End Sub)
    End Sub

    <Test>
    Public Sub Job7_CopyAndSaveTheChart()
        RunExplorer(Sub(f)
                        SelectFile(f, "SECT01.CSV")
                        ' Clearing first means ContainsImage can only pass because of the copy
                        ' command.
                        Clipboard.Clear()
                        f.ToolStripMenuItemCopyChart.PerformClick()
                        Assert.IsTrue(Clipboard.ContainsImage())

                        ' With no names given, the dialog keeps its own file name and folder, so
                        ' the image lands as SectionChart.png in the home folder.
                        Using AnswerFileDialog(Nothing, Nothing)
                            f.ToolStripMenuItemSaveImage.PerformClick()
                        End Using
                        ' The Using disposes the image and releases the file lock before TearDown
                        ' deletes the folder.
                        Using image As Image = Image.FromFile(Path.Combine(mRoot, "SectionChart.png"))
                            ' The saved picture has the chart control's own size.
                            Assert.AreEqual(f.ChartPreview2.Size, image.Size)
                        End Using
                    End Sub)
    End Sub

    <Test>
    Public Sub Job8_RenameFolderByEditingItsLabel()
        ' Forty folders S01 to S40 (the "00" format pads to two digits) make the tree long enough
        ' to scroll, so TopNode can point below the first children.
        For i As Integer = 1 To 40
            Directory.CreateDirectory(Path.Combine(mRoot, "S" & i.ToString("00")))
        Next
        ' An existing Taken folder makes renaming River to Taken fail.
        Directory.CreateDirectory(Path.Combine(mRoot, "Taken"))
        RunExplorer(Sub(f)
                        Dim river As TreeNode = f.TreeView.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "River")
                        ' Types a new label for the node, as a click on the selected node lets the user.
                        Dim rename = Sub(node As TreeNode, label As String)
                                         f.TreeView.SelectedNode = node
                                         node.BeginEdit()
                                         f.TreeView.Controls.OfType(Of TextBox)().Single().Text = label
                                         node.EndEdit(False)
                                     End Sub
                        Using New Dialogs()
                            ' The root node is the home folder itself, and its label keeps the
                            ' full path after the edit.
                            rename(f.TreeView.Nodes(0), "Home")
                            Assert.AreEqual(mRoot, f.TreeView.Nodes(0).Text)
                            ' A blank name and a failed rename keep the old label.
                            rename(river, "")
                            Assert.AreEqual("River", river.Text)
                            rename(river, "Taken")
                            Assert.AreEqual("River", river.Text)
                            ' The folder at the top of the scrolled tree is renamed.
                            f.TreeView.TopNode = f.TreeView.Nodes(0).LastNode
                            rename(f.TreeView.TopNode, "Top")
                        End Using
                        ' Checked after the Dialogs scope closes; the folder on disk has the new
                        ' name.
                        Assert.IsTrue(Directory.Exists(Path.Combine(mRoot, "Top")))
                    End Sub)
    End Sub

    <Test>
    Public Sub Job9_DownloadOpensTheDownloadDialog()
        RunExplorer(Sub(f)
                        Using d As New Dialogs()
                            f.DownloadToolStripMenuItem.PerformClick()
                            ' The first window recorded is the download dialog, identified by its
                            ' title text.
                            StringAssert.StartsWith("Download Section Measurements", d.Seen.FirstOrDefault())
                        End Using
                        ' The form flags that a download was started in this session.
                        Assert.IsTrue(f.pbDownloadThisSession)
                    End Sub)
    End Sub

    <Test>
    Public Sub Job10_ViewAndWindowCommands()
        ' Filled inside the body and checked after Main returns, once the program has saved its
        ' settings on closing.
        Dim size As Size
        ' Set before start: the preview box takes its font from this setting, hence the 12-point
        ' check.
        Global.NordaDex.My.Settings.frmMainExplorerRichTextBox1Font = New Font("Courier New", 12)
        RunExplorer(Sub(f)
                        Assert.AreEqual(12, f.rtbMainExplorerPreview.Font.Size)
                        f.TextOnlyToolStripMenuItem.PerformClick()
                        ' Text Only switches every item of both tool strips.
                        Assert.IsTrue(f.ToolStripDownload.Items.Cast(Of ToolStripItem)().Concat(f.ToolStripView.Items.Cast(Of ToolStripItem)()).
                                      All(Function(i) i.DisplayStyle = ToolStripItemDisplayStyle.Text))
                        f.IconAndTextToolStripMenuItem.PerformClick()
                        Assert.AreEqual(ToolStripItemDisplayStyle.Image, f.ToolStripView.Items(0).DisplayStyle)
                        f.ListToolStripMenuItem.PerformClick()
                        Assert.AreEqual(View.List, f.ListViewSections.View)
                        ' The chosen list view is written to the settings straight away, not only
                        ' when the program closes.
                        Assert.AreEqual(View.List, Global.NordaDex.My.Settings.frmMainExplorerListViewView)
                        f.FoldersToolStripButton.PerformClick()
                        ' The Folders button hides the tree by collapsing the split container's
                        ' first panel.
                        Assert.IsTrue(f.SplitContainerMain.Panel1Collapsed)
                        f.StatusBarToolStripMenuItem.PerformClick()
                        Assert.IsFalse(f.StatusStrip.Visible)
                        Using d As New Dialogs()
                            f.ContentsToolStripMenuItem.PerformClick()
                            f.AboutToolStripMenuItem.PerformClick()
                            ' The message that the help file is missing, then the About box.
                            Assert.AreEqual(2, d.Seen.Count)
                            StringAssert.StartsWith("About", d.Seen(1))
                        End Using
                        f.Size = New Size(640, 480)
                        size = f.Size
                        ' Zeroing the stored width means the check below can only pass if closing
                        ' the form writes its size back.
                        Global.NordaDex.My.Settings.frmMainExplorerWidth = 0
                        f.ExitToolStripMenuItem.PerformClick()
                        ' Exit closes the main form and disposes it. RunExplorer then closes
                        ' whatever other forms are still open.
                        Assert.IsTrue(f.IsDisposed)
                    End Sub)
        Assert.AreEqual(size.Width, Global.NordaDex.My.Settings.frmMainExplorerWidth)
        Assert.AreEqual(size.Height, Global.NordaDex.My.Settings.frmMainExplorerHeight)
    End Sub

    ' ---- Rules the jobs rest on ----

    <Test>
    Public Sub Parser_FillsSummaryVerticalsObservationsAndFrontSheet()
        RunExplorer(Sub(f)
                        ' Parses SECT02 straight into the form's LorbeTroProOutputDataSet1,
                        ' without touching the list.
                        StringAssert.StartsWith("Section BEARCRK02", f.ParseLorbeTroOutputToXMLFile(Path.Combine(mRiver, "SECT02.CSV"), Nothing, False))
                        Dim data = f.LorbeTroProOutputDataSet1
                        Dim summary = data.SectionSummary(0)
                        ' uniqueid is SN, SectID and BegTime joined by underscores: "P3000001" &
                        ' "_" & "BEARCRK02" & "_" & "1/18/2012 13:05".
                        Assert.AreEqual({"P3000001", "V1.4", "1/18/2012 13:05", "10.43", "P3000001_BEARCRK02_1/18/2012 13:05"},
                                        {summary.SN, summary.FileVersion, summary.BegTime, summary.SectionQ, summary.uniqueid})
                        Assert.AreEqual(2.2048D, summary.MeterConstS1)
                        Assert.AreEqual(6, summary.VerticalCount)
                        ' The column stays DBNull when the file gives no value for it.
                        Assert.IsTrue(summary.IsNull("LineNotUsed"))
                        ' Vertical 3 is under 0.45 of ice: observations at 0.2 and 0.8 of its 2.45 effective depth.
                        Dim deep = data.Observation.Where(Function(o) o.verticalnumber = 3).ToArray()
                        Assert.AreEqual({0.94D, 2.41D}, deep.Select(Function(o) o.obsdepth).ToArray())
                        Assert.AreEqual({5D, 5D}, deep.Select(Function(o) o.verticaldistance).ToArray())
                        ' The first vertical has no child observations through the data set's
                        ' relation.
                        Assert.IsEmpty(data.VerticalData(0).GetObservationRows())
                        Dim sheet = data.FrontSheet(0)
                        Assert.AreEqual({"BEARCRK02", "KL", "4.115", "-0.01"}, {sheet.StationNumber, sheet.Party, sheet.GageHeight, sheet.GageHeightChange})
                    End Sub)
    End Sub

    <Test>
    Public Sub Parser_ReturnsErrorsForOtherFiles()
        ' A text file with a title line and 300 x's, which the parser must reject as not a section
        ' file.
        Dim text As String = Path.Combine(mRiver, "notes.csv")
        File.WriteAllText(text, "Site visit notes" & vbCrLf & New String("x"c, 300))
        Dim broken As String = Path.Combine(mRiver, "broken.csv")
        ' Splits on CRLF to keep the file's own lines. Replacing one line leaves a file that
        ' passes the first check but fails inside the parser.
        Dim lines As String() = File.ReadAllText(Path.Combine(mRiver, "SECT01.CSV")).Split({vbCrLf}, StringSplitOptions.None)
        lines(30) = "Estimated Q"
        File.WriteAllText(broken, String.Join(vbCrLf, lines))
        RunExplorer(Sub(f)
                        ' Parsing a good file first fills the data set, so the empty
                        ' SectionSummary below shows that a rejected file clears it.
                        f.ParseLorbeTroOutputToXMLFile(Path.Combine(mRiver, "SECT01.CSV"), Nothing, False)
                        StringAssert.StartsWith("Not a LorbeTro section file", f.ParseLorbeTroOutputToXMLFile(text, Nothing, False))
                        Assert.AreEqual(0, f.LorbeTroProOutputDataSet1.SectionSummary.Count)
                        ' A failure inside parsing returns a message starting with the method's
                        ' name, not the "Not a LorbeTro section file" text.
                        StringAssert.StartsWith("ParseLorbeTroOutputToXMLFile", f.ParseLorbeTroOutputToXMLFile(broken, Nothing, False))
                        Using d As New Dialogs()
                            ' A missing file gets the same result text and also shows exactly one
                            ' message box.
                            StringAssert.StartsWith("Not a LorbeTro section file", f.ParseLorbeTroOutputToXMLFile(Path.Combine(mRiver, "missing.csv"), Nothing, False))
                            Assert.AreEqual(1, d.Seen.Count)
                        End Using
                    End Sub)
    End Sub

    <Test>
    Public Sub List_GroupsFilesAndShowsTxtAndXmlOnlyWhenSet()
        ' A short non-section CSV: no Q value, "-" as its type, in the Other Files group.
        File.WriteAllText(Path.Combine(mRiver, "notes.csv"), "short")
        ' A .txt copy of a section. It stays hidden until cbxShowTXTChecked is set, then groups
        ' with the sections by its content.
        File.Copy(Path.Combine(mRiver, "SECT01.CSV"), Path.Combine(mRiver, "SECT01.txt"))
        File.WriteAllText(Path.Combine(mRiver, "SECT01.xml"), "<x/>")
        Global.NordaDex.My.Settings.cbxShowXMLChecked = True
        RunExplorer(Sub(f)
                        Dim river As TreeNode = f.TreeView.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "River")
                        ' TreeNodeSelect fills the list for a node directly, skipping the
                        ' mouse-click path.
                        f.TreeNodeSelect(river)
                        ' Sorting by name makes the comparison independent of list order. The
                        ' default string comparison puts "notes.csv" before "SECT01.CSV" despite
                        ' the case.
                        Dim rows = f.ListViewSections.Items.Cast(Of ListViewItem)().OrderBy(Function(i) i.Text).
                            Select(Function(i) i.Text & "|" & i.SubItems(1).Text & "|" & i.SubItems(4).Text & "|" & i.Group.Name).ToArray()
                        Assert.AreEqual({"notes.csv||-|Other Files", "SECT01.CSV|9.58|LorbeTro Section|LorbeTro Files",
                                         "SECT01.xml||-|XML Files", "SECT02.CSV|10.43|LorbeTro Section|LorbeTro Files"}, rows)
                        ' Changing the setting while the program runs takes effect on the next
                        ' selection, because the list reads it each time.
                        Global.NordaDex.My.Settings.cbxShowTXTChecked = True
                        f.TreeNodeSelect(river)
                        Assert.AreEqual("LorbeTro Files", f.ListViewSections.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "SECT01.txt").Group.Name)
                    End Sub)
    End Sub

    ' ---- Helpers ----

    ''' <summary>
    ''' Starts the program as README does and, once its Section Explorer is up, runs body on it and
    ''' closes the program. A failure inside body is rethrown here.
    ''' </summary>
    Private Shared Sub RunExplorer(ByVal body As Action(Of frmMainExplorer))
        ' Holds an exception thrown inside body on the UI thread. Capture keeps its original stack
        ' trace for the rethrow after Main returns.
        Dim failure As ExceptionDispatchInfo = Nothing
        ' A WinForms timer ticks on the UI thread only once Main's message loop runs, so it must
        ' be started before Main blocks. 500 ms gives the explorer time to appear.
        Using t As New Timer With {.Interval = 500}
            AddHandler t.Tick, Sub()
                                   ' Stopping on the first tick makes body run once, even if it
                                   ' pumps messages.
                                   t.Stop()
                                   ' The default instance is the same explorer form the program
                                   ' itself shows.
                                   Dim f = Global.NordaDex.My.MyProject.Forms.frmMainExplorer
                                   Try
                                       body(f)
                                   Catch ex As Exception
                                       failure = ExceptionDispatchInfo.Capture(ex)
                                   End Try
                                   ' ToList copies OpenForms because closing a form changes that
                                   ' collection. With every form closed, Main's message loop ends.
                                   For Each other As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       other.Close()
                                   Next
                               End Sub
            t.Start()
            ' Blocks, running the whole program, until the tick above closes its forms.
            Global.NordaDex.My.MyApplication.Main(New String() {})
        End Using
        ' Rethrows after Main has returned, so NUnit reports the assertion with its original
        ' stack.
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as a mouse click would.</summary>
    Private Shared Sub Raise(ByVal control As Object, ByVal method As String, ByVal e As EventArgs)
        ' Looks up the protected instance method by name. A wrong name gives Nothing and the
        ' Invoke call then throws.
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, New Object() {e})
    End Sub

    ''' <summary>Opens the folder (River unless given) and clicks a file in the list, as the user would.</summary>
    Friend Shared Sub SelectFile(ByVal f As frmMainExplorer, ByVal name As String, Optional ByVal folder As TreeNode = Nothing)
        ' River is the default folder, looked up among the root node's children.
        If folder Is Nothing Then folder = f.TreeView.Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "River")
        Raise(f.TreeView, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(folder, MouseButtons.Left, 1, 0, 0))
        Dim item As ListViewItem = f.ListViewSections.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = name)
        ' Setting Selected triggers the list's selection handlers, which load the preview and
        ' chart.
        item.Focused = True
        item.Selected = True
    End Sub

    ''' <summary>
    ''' Answers Open or Save file dialogs (Mono's return Cancel unless their button is clicked):
    ''' types newName over the file name box showing oldName, when given, and clicks Open or Save.
    ''' Any other modal window is answered OK.
    ''' </summary>
    Friend Shared Function AnswerFileDialog(ByVal oldName As String, ByVal newName As String) As Timer
        ' The timer is never stopped here. It keeps answering every modal window every 200 ms
        ' until the caller's Using disposes it, so it also handles dialogs opened in sequence.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' Only modal forms count; ToList snapshots them because answering
                               ' closes them.
                               For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Modal).ToList()
                                   Dim controls As Control() = AllControls(dialog).ToArray()
                                   ' VB string "=" treats Nothing as "", so with oldName Nothing
                                   ' the match is a combo box showing empty text.
                                   Dim box As Control = controls.FirstOrDefault(Function(c) TypeOf c Is ComboBox AndAlso c.Text = oldName)
                                   Dim button As Control = controls.FirstOrDefault(Function(c) TypeOf c Is Button AndAlso (c.Text = "Open" Or c.Text = "Save"))
                                   If box IsNot Nothing Then box.Text = newName
                                   ' A modal form with no Open or Save button is closed by setting
                                   ' its DialogResult.
                                   If button Is Nothing Then dialog.DialogResult = DialogResult.OK Else CType(button, Button).PerformClick()
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        ' Depth-first flattening: each child comes first, followed by all of its descendants.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Class
