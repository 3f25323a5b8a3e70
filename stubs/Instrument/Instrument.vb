' Stand-in for the LorbeTro instrument (a Pro Plus in its Connections screen, or a Pro/5000 whose
' Download key is pressed). It keeps its sections as CSV files in a folder and answers the Download
' dialog's serial commands on the far end of a serial link; stubs/start-instrument.sh starts it.
' Usage: mono Instrument.exe PORT FOLDER [SERIAL] [ID]
' Each line typed on standard input presses the Download key: the section with that number (the
' first one when the line is empty) is sent unsolicited. Update.vb adds the firmware update keys.
Imports System.IO
Imports System.IO.Ports
Imports System.Security

Partial Module Instrument

    Public Port As SerialPort
    Public Folder As String
    Public Serial As String = "P3000001"
    Public ID As String = "LORBETRO-1"
    Public Boot As String = "2.0.1"
    Public Firmware As String = "2.0.0"
    ' Section number to file. Numbers are given in file name order at start and kept until deleted.
    Public ReadOnly Sections As New SortedDictionary(Of Integer, String)

    Sub Main(ByVal args As String())
        Folder = args(1)
        If args.Length > 2 Then Serial = args(2)
        If args.Length > 3 Then ID = args(3)
        For Each f As String In Directory.GetFiles(Folder).Where(Function(s) s.EndsWith(".csv", StringComparison.OrdinalIgnoreCase)).OrderBy(Function(s) s)
            Sections.Add(Sections.Count + 1, f)
        Next
        Port = New SerialPort(args(0), 19200) With {.NewLine = vbLf}
        Port.Open()
        Console.WriteLine("LorbeTro " & Serial & " on " & args(0) & ": " & Sections.Count & " sections in " & Folder)
        Dim key As New Threading.Thread(AddressOf DownloadKey) With {.IsBackground = True}
        key.Start()
        Do
            Dispatch(Port.ReadLine().Trim())
        Loop
    End Sub

    ''' <summary>
    ''' Answers one line received on the port. Commands are told apart by their leading tag; a new
    ''' command is one more Case here, its code in another file of this Partial Module.
    ''' </summary>
    Sub Dispatch(ByVal line As String)
        Console.WriteLine("< " & line)
        Select Case Strings.Left(line, InStr(line & ">", ">"))
            Case "<sendver>", "<svr>"
                Send("<vr>LorbeTroPro2," & Boot & "," & Firmware & "," & Now.ToString("MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "," & Serial & "," & ID.PadRight(16) & "</vr>")
            Case "<listsec>"
                Send("<sectionlist>" & String.Concat(Sections.Select(Function(s) "<section>" & SecurityElement.Escape(Summary(s.Key, s.Value)) & "</section>")) & "</sectionlist>")
            Case "<sendcsv>"
                SendSection(Number(line))
            Case "<delsect>"
                If Sections.ContainsKey(Number(line)) Then
                    File.Delete(Sections(Number(line)))
                    Sections.Remove(Number(line))
                End If
            Case Else
                UpdateRecord(line)
        End Select
    End Sub

    ''' <summary>The number between a command's tags, e.g. 7 for "&lt;sendcsv&gt;07&lt;/sendcsv&gt;".</summary>
    Function Number(ByVal line As String) As Integer
        Return CInt(Val(Mid(line, InStr(line, ">") + 1)))
    End Function

    ''' <summary>
    ''' A section list entry: number, Section ID, User ID, begin time, vertical count and Q, read from
    ''' the file's lines 7, 8, 22, the "Vertical Count" line and line 46 (line 0 is "&lt;csv&gt;").
    ''' </summary>
    Function Summary(ByVal n As Integer, ByVal path As String) As String
        Dim lines As String() = File.ReadAllLines(path)
        Dim verts As String = lines.FirstOrDefault(Function(l) l.StartsWith("Vertical Count"))
        Return String.Join(",", n, Field(lines(7)), Field(lines(8)), Field(lines(22)), Field(verts), Field(lines(46)))
    End Function

    Function Field(ByVal line As String) As String
        Return If(line Is Nothing, "", Trim(Split(line & ",", ",")(1)))
    End Function

    ''' <summary>Sends a section's file line by line, then falls silent. An unknown section sends nothing.</summary>
    Sub SendSection(ByVal n As Integer)
        If Sections.ContainsKey(n) Then
            For Each l As String In File.ReadAllLines(Sections(n))
                Send(l)
            Next
        End If
    End Sub

    Sub Send(ByVal line As String)
        SyncLock Port
            Port.Write(line & vbCrLf)
        End SyncLock
        Console.WriteLine("> " & Strings.Left(line, 100))
    End Sub

    Sub DownloadKey()
        Dim line As String = Console.ReadLine()
        Do Until line Is Nothing
            If Not UpdateKey(line) Then SendSection(If(Val(line) > 0, CInt(Val(line)), Sections.Keys.FirstOrDefault()))
            line = Console.ReadLine()
        Loop
    End Sub

End Module
