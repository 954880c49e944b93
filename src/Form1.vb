' Lets the user pick a .cue file and runs an embedded converter executable on it. The browse
' handler writes the chosen path into CUEtxt, and the convert handler reads it from there.
' Converting writes the resource bytes to the startup folder, launches that executable with the
' quoted path, and waits for it to exit.
Imports System.IO

Public Class Form1
    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click

        Dim cuePath As String = CUEtxt.Text
        '
        'Extract CUE2POPS.exe from resources and save in root app folder
        '
        Dim CUE2PopsPath As String = Path.Combine(Application.StartupPath, "CUE2POPS.exe")
        Dim CUE2Pops_array As Byte() = My.Resources.CUE2POPS_2_3
        Dim CUE2Pops As New FileStream(CUE2PopsPath, FileMode.OpenOrCreate)
        Dim binWriter As New BinaryWriter(CUE2Pops)
        binWriter.Write(CUE2Pops_array)
        binWriter.Close()
        CUE2Pops.Close()
        '
        ' Start process to convert the CUE file
        '
        Dim processToRun As Process = New Process
        ' The path is wrapped in quotes so a path containing spaces reaches the converter as one
        ' argument.
        processToRun.StartInfo = New System.Diagnostics.ProcessStartInfo(CUE2PopsPath, """" & cuePath & """")
        processToRun.StartInfo.CreateNoWindow = False
        processToRun.StartInfo.UseShellExecute = False
        processToRun.StartInfo.RedirectStandardOutput = False
        processToRun.Start()
        ' This blocks the UI thread until the converter finishes, so the form stops responding
        ' meanwhile.
        processToRun.WaitForExit()
        processToRun.Dispose()

    End Sub

    Private Sub CueBrwsBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CueBrwsBtn.Click
        Dim OpenFileDialog1 As New OpenFileDialog()
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "PS2 Cue Files (*.cue)|*.cue"
        ' Puts the process's current directory back after the dialog closes.
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Dir returns an empty string for a missing file, so the message appears only when the
            ' file exists; CUEtxt is filled either way.
            If Dir(OpenFileDialog1.FileName) <> "" Then MsgBox("File is correct: " & OpenFileDialog1.FileName, MsgBoxStyle.Information)
            CUEtxt.Text = OpenFileDialog1.FileName
        End If

        OpenFileDialog1.Dispose()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.retro-console.example")
    End Sub

End Class
