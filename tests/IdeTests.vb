Imports System.IO

''' <summary>
''' Each test gets its form from Started, which closes forms left by earlier tests and clears
''' Messages and Answers, so no test sees another test's dialogs.
''' </summary>
Public Class IdeTests
    Private Const Title As String = " DotNET-IDE V 2.5 (Freeware by Jane Doe)"
    ''' <summary>
    ''' Forms is the libs text that the Forms checkbox alone produces, and the options line is libs
    ''' followed by target, so expected lines are built as Forms plus the other switches.
    ''' </summary>
    Private Const Forms As String = " /r:system.dll /r:system.windows.forms.dll /r:system.drawing.dll "
    ''' <summary>
    ''' Expected messages are a box's caption and text joined by ": ", as the timer in Ui records
    ''' them.
    ''' </summary>
    Private Const NoSource As String = "DotNET-IDE - Error: No source file chosen: pick a source or make a new one."

    Private Shared Function Started() As DotNET_IDE.Form1
        Return Shown(Of DotNET_IDE.Form1)()
    End Function

    ''' <summary>Writes a source file into a new folder of its own, which becomes the current one.</summary>
    Private Shared Function Source(ByVal name As String, ByVal text As String) As String
        ' NewFolder also makes this folder current, so a program compiled from this source writes
        ' its relative files beside it.
        Dim file As String = Path.Combine(NewFolder(), name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    <Fact>
    Public Sub StartsWithTheSettingsAndTheNoticeAndExits()
        Dim f = Started()
        ' This notice shows that Load took the non-NT branch, which disables CheckBoxError, so
        ' every compile here goes through the second-process route.
        Assert.Equal({Title & ": Windows 9x detected, disable options"}, Messages)
        Assert.False(f.CheckBoxError.Enabled)
        Assert.Equal(Title, f.Text)
        Assert.NotNull(f.Icon)
        Assert.Equal("Compile", f.ButtonComp.Text)
        Assert.Equal("Compile the source with the options", f.ToolTip1.GetToolTip(f.ButtonComp))
        Assert.True(f.RadioButtonVBC.Checked)
        Assert.Equal(Forms & " /t:exe ", f.TextBoxCompOpt2.Text)
        ' Exit closes all forms, and DoEvents lets that close finish before OpenForms is checked.
        f.ButtonExit.PerformClick()
        Application.DoEvents()
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub OptionsLineFollowsTheBoxesAndTheTarget()
        Dim f = Started()
        f.CheckBoxADO.Checked = True
        f.CheckBoxXML.Checked = True
        f.CheckBoxDebug.Checked = True
        f.RadioButtonWinExe.Checked = True
        ' ADO appends its reference with two trailing spaces and XML with one, and each begins
        ' with a space, so the joins show three and then two spaces.
        Assert.Equal(Forms & " /r:system.data.dll   /r:system.xml.dll  /debug  /t:winexe ", f.TextBoxCompOpt2.Text)
        ' Unchecking Forms drops all three of its references, because the Forms line assigns libs
        ' instead of appending, so the ADO text then leads.
        f.CheckBoxForm.Checked = False
        f.RadioButtonLib.Checked = True
        Assert.Equal(" /r:system.data.dll   /r:system.xml.dll  /debug  /t:library ", f.TextBoxCompOpt2.Text)
        f.RadioButtonMod.Checked = True
        Assert.EndsWith(" /t:module ", f.TextBoxCompOpt2.Text)
    End Sub

    <Fact>
    Public Sub CompilesAndRunsVisualBasicWithTheParameters()
        Dim f = Started()
        ' The program prints 100000 dashes so that its output is large, and it writes Hello.txt
        ' with its command line into the current folder.
        f.TextBoxSource.Text = Source("Hello.vb", "Module Hello" & vbLf & "Sub Main()" & vbLf & "Console.WriteLine(""Hello "" & Command())" & vbLf & "Console.Write(New String(""-""c, 100000))" & vbLf & "IO.File.WriteAllText(""Hello.txt"", Command())" & vbLf & "End Sub" & vbLf & "End Module")
        f.ButtonComp.PerformClick()
        ' With the second-process route, the monitor starts with the compiler name taken from
        ' vbc.Text.
        Assert.StartsWith("vbc", f.TextBoxCmdMonitor.Text)
        Assert.EndsWith(vbCrLf & "Ready " & vbCrLf, f.TextBoxCmdMonitor.Text)
        Assert.Equal(Path.ChangeExtension(f.TextBoxSource.Text, ".exe"), f.TextBoxRunCmd.Text)
        f.TextBoxParam.Text = "a b"
        f.ButtonRun.PerformClick()
        Assert.Contains("Hello a b" & vbLf, f.TextBoxCmdMonitor.Text)
        Assert.EndsWith("==> ExitCode: 0", f.TextBoxCmdMonitor.Text)
        ' The file is deleted first, so its return proves that the Shell route ran the program;
        ' Shell does not wait, so WaitFor keeps the form working for up to five seconds.
        File.Delete(Path.ChangeExtension(f.TextBoxSource.Text, ".txt"))
        f.CheckBoxCon.Checked = True
        f.ButtonRun.PerformClick()
        Assert.True(WaitFor(Path.ChangeExtension(f.TextBoxSource.Text, ".txt")))
        ' The Shell route quotes the path and shows no program output.
        Assert.Equal("""" & f.TextBoxRunCmd.Text & """ a b", f.TextBoxCmdMonitor.Text)
    End Sub

    <Fact>
    Public Sub NewCopiesTheCSharpTemplateThatCompilesAndRuns()
        Dim f = Started()
        Dim copy As String = Path.Combine(NewFolder(), "Prompt.cs")
        ' Answers are used in order: the first goes to the open dialog for the template, the
        ' second to the save dialog for the copy.
        Answers.Enqueue(Path.Combine(DotNET_IDE.Form1.GetPath(), "Templates", "Test.cs"))
        Answers.Enqueue(copy)
        f.ButtonNew.PerformClick()
        Assert.Equal(copy, f.TextBoxSource.Text)
        Assert.True(f.RadioButtonC.Checked)
        ' The caption is the file name, " -" and the title, which itself begins with a space.
        Assert.Equal("Prompt.cs - DotNET-IDE V 2.5 (Freeware by Jane Doe)", f.Text)
        f.ButtonComp.PerformClick()
        Assert.StartsWith("csc", f.TextBoxCmdMonitor.Text)
        Assert.EndsWith("Ready " & vbCrLf, f.TextBoxCmdMonitor.Text)
        f.ButtonRun.PerformClick()
        Assert.Contains("Hallo, bitte die Eingabetaste drücken!", f.TextBoxCmdMonitor.Text)
        Assert.EndsWith("==> ExitCode: 0", f.TextBoxCmdMonitor.Text)
    End Sub

    <Fact>
    Public Sub PickedSourceAndIconMakeAWindowsProgram()
        Dim f = Started()
        Answers.Enqueue(Source("Win.cs", "class Win { static void Main() { System.Windows.Forms.Application.DoEvents(); } }"))
        f.ButtonSouce.PerformClick()
        Assert.True(f.RadioButtonC.Checked)
        Assert.StartsWith("Win.cs - ", f.Text)
        Answers.Enqueue(Path.Combine(DotNET_IDE.Form1.GetPath(), "Icons", "Blank.ico"))
        f.ButtonIcon.PerformClick()
        ' GetPath ends with the separator, and on this platform it is a forward slash.
        Assert.EndsWith("Icons/Blank.ico", f.TextBoxIcon.Text)
        f.RadioButtonWinExe.Checked = True
        f.ButtonComp.PerformClick()
        Assert.Contains("""/win32Icon:" & f.TextBoxIcon.Text & """", f.TextBoxCmdMonitor.Text)
        Assert.EndsWith("Ready " & vbCrLf, f.TextBoxCmdMonitor.Text)
    End Sub

    <Fact>
    Public Sub CompileErrorsAndAHangingCompilerAreReported()
        Dim f = Started()
        f.TextBoxSource.Text = Source("Bad.vb", "Module Bad" & vbLf & "Sub Main()" & vbLf & String.Concat(Enumerable.Repeat("x()" & vbLf, 1000)) & "End Sub" & vbLf & "End Module")
        f.ButtonComp.PerformClick()
        Assert.Contains("Bad.vb(1002) : error BC30451", f.TextBoxCmdMonitor.Text)
        Assert.EndsWith("Ready - ### Errors found :-( ###" & vbCrLf, f.TextBoxCmdMonitor.Text)
        ' xargs waits for the end of its input, which never comes: a compiler that hangs.
        f.vbc.Text = "xargs"
        ' The replacement compiler is killed after the five-second wait, and the banner is
        ' appended before its output.
        f.ButtonComp.PerformClick()
        Assert.Contains("### -> Compiler hungs -> killed by DotNET-IDE ###", f.TextBoxCmdMonitor.Text)
    End Sub

    <Fact>
    Public Sub EmptyFieldsShowTheirErrors()
        Dim f = Started()
        ' Load's notice is cleared first, and Run fails because no compile has filled
        ' TextBoxRunCmd.
        Messages.Clear()
        f.ButtonComp.PerformClick()
        f.ButtonEdit.PerformClick()
        f.ButtonView.PerformClick()
        f.ButtonRun.PerformClick()
        Assert.Equal({NoSource, NoSource, NoSource, "DotNET-IDE - Error: No run command: compile a source first."}, Messages)
    End Sub

    ''' <summary>The editor here is ln, which links the file that it is given into the current folder.</summary>
    <Fact>
    Public Sub EditAndViewHandTheEditorTheSourceAndItsListing()
        Dim f = Started()
        f.Editor.Text = "ln"
        f.TextBoxSource.Text = Source("Lines.vb", String.Join(vbLf, Enumerable.Range(1, 10).Select(Function(i) "' line " & i)))
        ' A second folder becomes current after the source is written, so the editor's link lands
        ' apart from the source and the listing is the only .tmp file there.
        Dim folder As String = NewFolder()
        f.ButtonEdit.PerformClick()
        Assert.True(WaitFor(Path.Combine(folder, "Lines.vb")))
        f.ButtonView.PerformClick()
        ' A link made by ln without options is a hard link, so the listing stays readable after
        ' ButtonView deletes its temp file.
        Dim listing As String() = File.ReadAllLines(Directory.GetFiles(folder, "*.tmp").Single())
        Assert.Equal("Date: " & CStr(Today) & "  File: " & f.TextBoxSource.Text, listing(0))
        ' The header's two vbCrLf plus WriteLine's own break give two blank lines before the first
        ' numbered line.
        Assert.Equal({"", "", "   1 ' line 1"}, listing.Skip(1).Take(3))
        Assert.Equal("  10 ' line 10", listing.Last())
    End Sub

    <Fact>
    Public Sub HelpOpensTheShippedHelpFile()
        Dim f = Started()
        Dim folder As String = NewFolder()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", "ln")
        f.ButtonHelp.PerformClick()
        Assert.True(WaitFor(Path.Combine(folder, f.HelpFile.Text)))
        Assert.Contains("<h1>DotNET-IDE</h1>", File.ReadAllText(Path.Combine(folder, f.HelpFile.Text)))
    End Sub

    <Fact>
    Public Sub TheLinkOpensInTheBrowser()
        Dim f = Started()
        ' OnLinkClicked is protected, so reflection raises LinkClicked as a click would, and the
        ' test passes if starting the link throws nothing.
        Dim click = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        click.Invoke(f.LinkLabel1, {New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0))})
    End Sub

    <Fact>
    Public Sub NumbersAreRightAlignedInFourColumns()
        Dim f As New DotNET_IDE.Form1
        ' Each value lies just past a padding boundary (9, 99, 999), so all four pad widths are
        ' checked.
        Assert.Equal({"   7 ", "  42 ", " 123 ", "1234 "}, {f.GetNumber(7), f.GetNumber(42), f.GetNumber(123), f.GetNumber(1234)})
    End Sub
End Class
