''' <summary>
''' Tests Form1 by driving its buttons directly and reading back the path box, the console output
''' and any exceptions. Click raises a button's protected OnClick through reflection. Browse answers
''' the modal file dialog from a timer tick. The tests change the current directory, Console.Out and
''' files in the temp and startup folders, and restore them in Finally blocks. The last test runs
''' the built program under mono and expects it to still be running after five seconds.
''' </summary>
Public Class FormTests

    Private Shared Sub Click(form As Form, button As String)
        Try
            ' OnClick is protected, so it is reached through reflection; Invoke wraps anything the
            ' handler throws.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.Controls(button), {EventArgs.Empty})
        Catch ex As Reflection.TargetInvocationException
            ' Rethrowing the inner exception lets Assert.Throws see the FileNotFoundException
            ' itself rather than the reflection wrapper.
            Throw ex.InnerException
        End Try
    End Sub

    ' Clicks Browse and answers the file dialog, which Mono shows as a form, from a timer tick.
    Private Shared Function Browse(fileName As String, answer As String) As String
        Dim form As New OpenAccessApplicationWithPassword.Form1
        form.Controls("txtPath").Text = "before"
        Dim timer As New Timer With {.Interval = 300}
        ' Click blocks while the dialog is modal, so the answer must come from ticks pumped by the
        ' dialog's own message loop; Form1 is never shown, so the first open form is the dialog.
        AddHandler timer.Tick,
            Sub()
                If Application.OpenForms.Count = 0 Then Return
                timer.Stop()
                Dim dialog = Application.OpenForms(0)
                For Each c As Control In dialog.Controls
                    ' The editable drop-down combo box is taken as the file-name field.
                    If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = fileName
                Next
                For Each c As Control In dialog.Controls
                    ' Presses whichever control's text equals answer, such as "Open" or "Cancel".
                    If c.Text = answer Then CType(c, Button).PerformClick()
                Next
            End Sub
        timer.Start()
        Click(form, "btnBrowse")
        timer.Dispose()
        Return form.Controls("txtPath").Text
    End Function

    <Fact>
    Public Sub BrowsePutsTheChosenFileInPathAndCancelKeepsIt()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "Chosen.accdb")
        IO.File.WriteAllText(file, "")
        Try
            Assert.Equal(file, Browse(file, "Open"))
            ' Cancel must leave the earlier text untouched.
            Assert.Equal("before", Browse(file, "Cancel"))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub OpenOpensStartAccdbBesideTheProgramSharedWithItsPassword()
        Dim database = Application.StartupPath & "\Start.accdb"
        Dim here = IO.Directory.GetCurrentDirectory()
        Dim output As New IO.StringWriter
        Dim saved = Console.Out
        IO.File.WriteAllText(database, "")
        Try
            ' Moving the current directory away shows the database is found beside the program,
            ' not relative to the working folder.
            IO.Directory.SetCurrentDirectory(IO.Path.GetTempPath())
            Console.SetOut(output)
            Click(New OpenAccessApplicationWithPassword.Form1, "btnOpen")
        Finally
            Console.SetOut(saved)
            IO.File.Delete(database)
            IO.Directory.SetCurrentDirectory(here)
        End Try
        Assert.Contains("Access opened " & database & " shared with password <database-password>", output.ToString())
        ' The file is deleted by now, so a second Open must fail and name the same path.
        Dim missing = Assert.Throws(Of IO.FileNotFoundException)(Sub() Click(New OpenAccessApplicationWithPassword.Form1, "btnOpen"))
        Assert.Equal(database, missing.FileName)
    End Sub

    <Fact>
    Public Sub ProgramStartsAndStaysUpWithItsWindow()
        Dim start As New ProcessStartInfo("mono", """" & GetType(OpenAccessApplicationWithPassword.Form1).Assembly.Location & """") With {
            .UseShellExecute = False, .RedirectStandardError = True}
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program = Process.Start(start)
            Dim exited = program.WaitForExit(5000)
            If Not exited Then program.Kill()
            Dim errors = program.StandardError.ReadToEnd()
            ' Exiting within five seconds counts as a failure, with stderr given as the message.
            Assert.False(exited, errors)
            Assert.DoesNotContain("Exception", errors)
        End Using
    End Sub
End Class
