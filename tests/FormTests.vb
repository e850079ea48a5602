' Drives the real window as a user would; each modal dialog is answered by a timer.
Public Class FormTests

    ' Clicks the button and answers the dialogs that open, in turn, with the given results, and
    ' any further one with OK; returns how many dialogs opened.
    Private Function Click(button As Button, ParamArray results As DialogResult()) As Integer
        Dim answered = 0
        ' The timer ticks on the UI thread inside the modal dialog's own message loop, so it can
        ' answer a dialog while PerformClick is still blocked waiting for the click handler to
        ' return.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms
                        ' Skipping the main window and any form already given a result keeps a
                        ' dialog that is closing from being answered and counted twice; Exit For
                        ' answers at most one dialog per tick.
                        If Not TypeOf dialog Is frmConvertActivation AndAlso dialog.DialogResult = DialogResult.None Then
                            ' With results (Yes, OK), the first dialog gets Yes, the second OK,
                            ' and a third would also get OK.
                            dialog.DialogResult = If(answered < results.Length, results(answered), DialogResult.OK)
                            answered += 1
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            button.PerformClick()
        End Using
        ' Disposing the timer at End Using stops further ticks, so the count covers only dialogs
        ' opened by this click.
        Return answered
    End Function

    Private Function Installation(ParamArray names As String()) As String
        ' A random folder name gives each call a fresh directory, so tests never share files.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For Each name In names
            ' The three-byte "old" content lets tests tell an untouched file from a newly created
            ' empty one.
            File.WriteAllText(Path.Combine(folder, name), "old")
        Next
        Return folder
    End Function

    ' Clicks Convert on the folder with the named option checked; returns how many dialogs opened.
    Private Function Convert(folder As String, optionName As String, ParamArray results As DialogResult()) As Integer
        Using form As New frmConvertActivation
            form.Show()
            form.txtInstallationFolder.Text = folder
            ' The option is looked up by name in the form's own Controls, so the radio button must
            ' be a direct child of the form.
            CType(form.Controls(optionName), RadioButton).Checked = True
            Return Click(form.btnConvert, results)
        End Using
    End Function

    <Fact>
    Public Sub StartOpensTheWindowWithItsIconAndTheDefaultFolder()
        Dim folder As String = Nothing, iconWidth As Integer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim main = Application.OpenForms.OfType(Of frmConvertActivation).FirstOrDefault()
                If main IsNot Nothing Then
                    ' Stopping first keeps a later tick from touching the form after it is closed.
                    timer.Stop()
                    folder = main.txtInstallationFolder.Text
                    iconWidth = main.Icon.Width
                    main.Close()
                End If
            End Sub
        timer.Start()
        ' Invoke runs the program's entry point with no arguments and returns only after the tick
        ' closes the main window.
        GetType(frmConvertActivation).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Teltavel Coils 6.0", folder)
        Assert.Equal(1, iconWidth)
    End Sub

    <Fact>
    Public Sub FolderButtonPutsTheChosenFolderInTheBoxOnOKOnly()
        Using form As New frmConvertActivation
            form.Show()
            form.txtInstallationFolder.Text = "typed"
            Assert.Equal(1, Click(form.btnInstallationFolder, DialogResult.Cancel))
            Assert.Equal("typed", form.txtInstallationFolder.Text)
            Click(form.btnInstallationFolder, DialogResult.OK)
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Teltavel Coils 6.0", form.txtInstallationFolder.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("optOnline", "NWSUC.file")>
    <InlineData("optMatrix", "MSUC.file")>
    <InlineData("optMatrixNetwork", "MSUCN.file")>
    <InlineData("optEutron", "ESUC.file")>
    <InlineData("optEutronNetwork", "ESUC_N.file")>
    Public Sub ConvertOnYesReplacesEveryMarkerWithTheCheckedOne(optionName As String, marker As String)
        Dim folder = Installation("C6Program.exe", "MSUC.file", "ESUC_N.file", "readme.txt")
        ' Four files go in; both old markers are removed and one is created, leaving three.
        Assert.Equal(2, Convert(folder, optionName, DialogResult.Yes, DialogResult.OK))
        Assert.Equal(3, Directory.GetFiles(folder).Length)
        Assert.True(File.Exists(Path.Combine(folder, "C6Program.exe")))
        Assert.True(File.Exists(Path.Combine(folder, "readme.txt")))
        ' Zero length proves the marker was newly created rather than left holding "old".
        Assert.Equal(0, New FileInfo(Path.Combine(folder, marker)).Length)
    End Sub

    <Fact>
    Public Sub ConvertTouchesNothingOnNoOrWithoutTheProgram()
        Dim folder = Installation("C6Program.exe", "MSUC.file", "readme.txt")
        ' Answering No ends the run after one dialog, with the folder unchanged.
        Assert.Equal(1, Convert(folder, "optEutron", DialogResult.No))
        Assert.Equal(3, Directory.GetFiles(folder).Length)
        Assert.Equal("old", File.ReadAllText(Path.Combine(folder, "MSUC.file")))

        ' The message is answered Yes: were it the confirmation, the markers would go.
        folder = Installation("MSUC.file", "readme.txt")
        Assert.Equal(1, Convert(folder, "optEutron", DialogResult.Yes))
        Assert.Equal(2, Directory.GetFiles(folder).Length)
        ' No marker is created when the program file is absent.
        Assert.False(File.Exists(Path.Combine(folder, "ESUC.file")))
    End Sub
End Class
