' Switches an installed program's activation type by replacing marker files in its installation
' folder. On load, the folder box is set to a default path under Program Files, and the folder
' browser can change it. Convert checks that C6Program.exe is present and asks for confirmation.
' It then deletes every *.file in the folder and writes one empty marker named after the chosen
' option.
Imports System.IO

Public Class frmConvertActivation

    Private Sub btnConvert_Click(sender As Object, e As EventArgs) Handles btnConvert.Click

        ' This is the only check on the folder, so a missing folder is caught here rather than
        ' failing in Directory.GetFiles.
        If Not File.Exists(txtInstallationFolder.Text + "\" + "C6Program.exe") Then
            MsgBox("Impossible to find the main COIL program (C6Program.exe) into the specified folder. Please check!")
            Exit Sub
        End If

        If MsgBox("Confirm to convert the activation type?", vbYesNo) = vbYes Then

            Dim activationTypePath As String

            'Delete all activation files
            For Each path As String In Directory.GetFiles(txtInstallationFolder.Text, "*.file")
                If File.Exists(path) Then
                    File.Delete(path)
                End If
            Next

            activationTypePath = ""

            ' These checks are independent, so if more than one option were checked, the last one
            ' would win. If none is checked, the path stays empty and the folder is left with no
            ' marker.
            If optOnline.Checked Then
                activationTypePath = txtInstallationFolder.Text + "\NWSUC.file"
            End If
            If optMatrix.Checked Then
                activationTypePath = txtInstallationFolder.Text + "\MSUC.file"
            End If
            If optMatrixNetwork.Checked Then
                activationTypePath = txtInstallationFolder.Text + "\MSUCN.file"
            End If
            If optEutron.Checked Then
                activationTypePath = txtInstallationFolder.Text + "\ESUC.file"
            End If
            If optEutronNetwork.Checked Then
                activationTypePath = txtInstallationFolder.Text + "\ESUC_N.file"
            End If

            'Create the activation file
            If activationTypePath <> "" Then
                ' The file is empty because only its name records the activation type.
                File.WriteAllText(activationTypePath, "")
            End If

            MsgBox("Activation convertion completed successfully!")

        End If

    End Sub

    Private Sub btnInstallationFolder_Click(sender As Object, e As EventArgs) Handles btnInstallationFolder.Click

        Dim folderDialog As New FolderBrowserDialog
        ' The browser opens at the same default that the form's Load event puts in the text box.
        folderDialog.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\" & "Teltavel Coils 6.0"

        If folderDialog.ShowDialog() = DialogResult.OK Then
            txtInstallationFolder.Text = folderDialog.SelectedPath
        End If

    End Sub

    Private Sub frmConvertActivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtInstallationFolder.Text = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\" & "Teltavel Coils 6.0"
    End Sub
End Class
