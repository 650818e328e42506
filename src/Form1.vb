' Runs the Process1 component on a user-chosen file, passing a region flag and the quoted path,
' and reports success by its exit code. Loading quits the application when convertneo.exe is
' absent from the current working directory.
Imports System.IO
Public Class Form1

    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        'Will do ROM conversion
        If File.Exists(txtFile.Text) = True Then 'Doesnt accept any file
            ProgressBar1.Value = 0
            ' With Europe selected and path C:\a b.bin, the arguments become -eur "C:\a b.bin";
            ' the quotes keep a path with spaces as one argument.
            Process1.StartInfo.Arguments = DetermineRegion() & """" & txtFile.Text & """"
            Process1.Start()
            ' Blocks until the tool exits, so the bar goes straight from 0 to 100 when it succeeds.
            Process1.WaitForExit()
            ' Any nonzero exit code counts as failure and leaves the bar at 0.
            If Process1.ExitCode = 0 Then
                ProgressBar1.Value = 100
            Else
                MsgBox("Conversion failed", MsgBoxStyle.Critical, "Error")
            End If
        Else
            MsgBox("Choose a valid file", MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        'Will set text to textbox "txtFile"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtFile.Text = OpenFileDialog1.FileName
        End If
    End Sub
    Public Function DetermineRegion()
        If rbAsia.Checked = True Then
            Return "-asia "
        ElseIf rbEurope.Checked = True Then
            Return "-eur "
        ElseIf rbJapan.Checked = True Then
            Return "-jap "
        ElseIf rbUSA.Checked = True Then
            Return "-usa "
        Else
            ' With no region button checked only a space is returned, so the tool receives just
            ' the path.
            Return " "
        End If
    End Function

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Checks if convertneo.exe exists
        If File.Exists("convertneo.exe") = False Then
            MsgBox("Please copy ConvertNeoGUI.exe to folder where convertneo.exe is!", MsgBoxStyle.Critical, "Error")
            Application.Exit()
        End If
    End Sub
End Class
