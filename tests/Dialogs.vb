''' <summary>
''' Test helper: closes the modal windows (MsgBox, dialogs) that code under test opens, and keeps
''' their texts, so a test can run the program's own handlers without anyone clicking.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly mTimer As New Timer With {.Interval = 200}
    Private ReadOnly mKeep As New HashSet(Of Form)

    ''' <param name="answer">What the dialogs are answered with.</param>
    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.OK)
        For Each f As Form In Application.OpenForms
            mKeep.Add(f)
        Next
        AddHandler mTimer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If f.Modal AndAlso Not mKeep.Contains(f) Then
                                            Seen.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                                            f.DialogResult = answer
                                        End If
                                    Next
                                End Sub
        mTimer.Start()
    End Sub

    ''' <summary>Lets the message loop run for the given time.</summary>
    Public Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Stop()
        mTimer.Dispose()
    End Sub
End Class
