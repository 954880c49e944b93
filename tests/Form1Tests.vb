Imports Xunit

' Drives Form1 as the program builds it, shown under Xvfb. The tests stay in one class: xunit
' running two WinForms test classes in parallel crashes Mono.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "pop starter " & Guid.NewGuid().ToString("N"))
    Private ReadOnly cue As String = Path.Combine(folder, "game.cue")
    Private ReadOnly form As New POPStarter.Form1()

    Public Sub New()
        Directory.CreateDirectory(folder)
        File.WriteAllBytes(Path.Combine(folder, "game.bin"), New Byte(4703) {})
        File.WriteAllText(cue, "FILE ""game.bin"" BINARY" & vbLf & "  TRACK 01 MODE2/2352" & vbLf & "    INDEX 01 00:00:00" & vbLf)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Function Field() As TextBox
        Return CType(form.Controls("CUEtxt"), TextBox)
    End Function

    ' Presses Browse and answers its dialogs from a WinForms Timer, since under Xvfb no window is
    ' active for SendKeys: the file dialog gets fileName and Open, or Cancel when fileName is Nothing;
    ' a message box gets OK. Returns the messages shown.
    Private Function Browse(ByVal fileName As String) As List(Of String)
        Dim messages As New List(Of String)
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(open) open IsNot form).ToList()
                                        Dim buttons As IEnumerable(Of Button) = dialog.Controls.OfType(Of Button)()
                                        Dim boxes As IEnumerable(Of ComboBox) = dialog.Controls.OfType(Of ComboBox)()
                                        If boxes.Any() Then
                                            If fileName IsNot Nothing Then boxes.First(Function(box) box.Text = "").Text = fileName
                                            buttons.First(Function(button) button.Text = If(fileName Is Nothing, "Cancel", "Open")).PerformClick()
                                        Else
                                            messages.Add(CStr(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)))
                                            buttons.First(Function(button) button.Text = "OK").PerformClick()
                                        End If
                                    Next
                                End Sub
        answer.Start()
        CType(form.Controls("CueBrwsBtn"), Button).PerformClick()
        answer.Dispose()
        Return messages
    End Function

    <Fact>
    Public Sub ConvertWritesVcdBesideCue()
        Field().Text = cue
        CType(form.Controls("btnConvert"), Button).PerformClick()
        Assert.Equal(1048576 + 4704, New FileInfo(Path.Combine(folder, "game.VCD")).Length)
    End Sub

    <Fact>
    Public Sub BrowseOkOnExistingCueShowsItAndFillsField()
        Assert.Equal({"File is correct: " & cue}, Browse(cue))
        Assert.Equal(cue, Field().Text)
    End Sub

    <Fact>
    Public Sub BrowseCancelKeepsChosenCue()
        Field().Text = cue
        Assert.Empty(Browse(Nothing))
        Assert.Equal(cue, Field().Text)
    End Sub

End Class
