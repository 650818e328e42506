' Form1's jobs as the program runs them: shown from the folder that holds the converter stand-in
' (stubs/), as the README's start does. Message boxes and the file dialog are answered from a
' Timer whose Tick runs inside the dialog's loop.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly startFolder As String = Environment.CurrentDirectory
    Private ReadOnly stubs As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "stubs"))

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = startFolder
    End Sub

    ' Starts a Timer that, once a form titled `title` is open, hands it to `answer`.
    Private Shared Function AnswerDialog(title As String, answer As Action(Of Form)) As Timer
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text = title)
                If dialog Is Nothing Then Return
                timer.Stop()
                answer(dialog)
            End Sub
        timer.Start()
        Return timer
    End Function

    Private errorShown As Boolean

    ' Closes the "Error" message box once it is open, and notes that it was shown.
    Private Function CloseErrorBox() As Timer
        Return AnswerDialog("Error", Sub(box)
                                         errorShown = True
                                         box.Close()
                                     End Sub)
    End Function

    Private Shared Function All(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    Private Function ShowForm() As Form1
        Environment.CurrentDirectory = stubs
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub StartsFromTheConvertersFolder()
        Using form = ShowForm()
            Assert.True(form.Visible)
            Assert.Equal("ConvertNEO GUI", form.Text)
            Assert.True(form.rbUSA.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutTheConverterShowsErrorAndExits()
        Environment.CurrentDirectory = Path.GetTempPath()
        Dim form As New Form1()
        Using timer = CloseErrorBox()
            form.Show()
        End Using
        ' Takes the quit message that Application.Exit posts, so it ends no later dialog on this thread.
        Application.DoEvents()
        Assert.True(errorShown)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub BrowsePutsTheChosenFileInThePathField()
        Dim rom = Path.Combine(Path.GetTempPath(), "browse.zip")
        File.WriteAllText(rom, "rom")
        Using form = ShowForm(), timer = AnswerDialog("Choose ROM...", Sub(dialog)
                                                                           Dim controls = All(dialog)
                                                                           controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = rom
                                                                           controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                                                       End Sub)
            form.btnBrowse.PerformClick()
            Assert.Equal(rom, form.txtFile.Text)
            ' Cancel keeps the path the user typed.
            form.txtFile.Text = "typed.zip"
            Using cancel = AnswerDialog("Choose ROM...", Sub(dialog) All(dialog).OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick())
                form.btnBrowse.PerformClick()
            End Using
            Assert.Equal("typed.zip", form.txtFile.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConvertRunsTheConverterWithTheRegionFlag()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "my roms")).FullName
        Dim rom = Path.Combine(folder, "mslug.zip")
        File.WriteAllText(rom, "ROM")
        File.Delete(Path.Combine(folder, "mslug.neo"))
        Using form = ShowForm()
            form.txtFile.Text = rom
            form.rbEurope.Checked = True
            form.btnConvert.PerformClick()
            Assert.Equal(100, form.ProgressBar1.Value)
            ' The converter refuses an empty ROM: an error, and the bar doesn't show it done.
            form.txtFile.Text = Path.Combine(folder, "empty.zip")
            File.WriteAllText(form.txtFile.Text, "")
            Using timer = CloseErrorBox()
                form.btnConvert.PerformClick()
            End Using
            Assert.True(errorShown)
            Assert.Equal(0, form.ProgressBar1.Value)
        End Using
        Assert.Equal("-eur" & vbLf & "ROM", File.ReadAllText(Path.Combine(folder, "mslug.neo")))
    End Sub

    <Fact>
    Public Sub DetermineRegionGivesEachRadioButtonsFlag()
        Using form As New Form1()
            Dim flags As New List(Of String)
            For Each button In {form.rbUSA, form.rbJapan, form.rbEurope, form.rbAsia}
                button.Checked = True
                flags.Add(form.DetermineRegion())
            Next
            form.rbAsia.Checked = False
            flags.Add(form.DetermineRegion())
            Assert.Equal({"-usa ", "-jap ", "-eur ", "-asia ", " "}, flags)
        End Using
    End Sub

    <Fact>
    Public Sub ConvertOnAMissingFileShowsErrorAndRunsNothing()
        Using form = ShowForm(), timer = CloseErrorBox()
            form.txtFile.Text = Path.Combine(Path.GetTempPath(), "no such rom.zip")
            form.btnConvert.PerformClick()
            Assert.True(errorShown)
            Assert.Throws(Of InvalidOperationException)(Function() form.Process1.Id)
            Assert.Equal(0, form.ProgressBar1.Value)
        End Using
    End Sub
End Class
