''' <summary>
''' A Windows Forms front end that lets the user pick a Visual Basic or C# source file, builds a
''' compiler command line from check boxes and radio buttons, runs the compiler and then runs the
''' program it produced. The option handlers rebuild the shared libs and target fields, and
''' ButtonComp_Click later splices these into the command together with the quoted source path,
''' extra options, an optional icon and an /out path built by GetSourceFile. Compiling either goes
''' through a command shell window or through app_comp with its output redirected into
''' TextBoxCmdMonitor, and it fills TextBoxRunCmd so ButtonRun_Click can launch the result. GetPath
''' locates the Templates and Icons folders and the help file beside the running program, and
''' ButtonView_Click uses GetNumber to write a line-numbered copy of the source for the editor.
''' </summary>
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Caption text: Form1_Load shows it alone, and TextBoxSource_TextChanged puts the current file
    ''' name in front of it.
    ''' </summary>
    Private Const Title As String = " DotNET-IDE V 2.5 (Freeware by Jane Doe)"
    ''' <summary>
    ''' Process object that ButtonComp_Click reuses on every compile when the separate-process mode
    ''' is chosen.
    ''' </summary>
    Dim app_comp As New Process
    ''' <summary>
    ''' Process object that ButtonRun_Click reuses on every run when the separate-process mode is
    ''' chosen.
    ''' </summary>
    Dim app_exe As New Process
    ''' <summary>
    ''' Compiler target switch, set only by the two option handlers and read by ButtonComp_Click.
    ''' </summary>
    Dim target As String = ""
    ''' <summary>
    ''' Reference and debug switches, set only by the two option handlers and read by
    ''' ButtonComp_Click.
    ''' </summary>
    Dim libs As String = ""

    ''' <summary>
    ''' Entry point; Windows Forms needs the single-threaded apartment for the file dialogs this
    ''' form opens.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    ''' <summary>
    ''' Returns the program's folder with a trailing separator: for a module at
    ''' C:\Tools\App\ide.exe, Name is "ide.exe" (7 characters), so the last 7 characters are
    ''' removed, leaving "C:\Tools\App\". Callers append "Icons", "Templates" or the help file name
    ''' directly and rely on that trailing separator.
    ''' </summary>
    Public Shared Function GetPath() As String
        ' Anwendungsverzeichnis feststellen
        Dim main_module As System.Reflection.Module
        Dim module_name_length As Integer
        Dim module_file_name As String

        ' InstallPath  ermitteln
        main_module = System.Reflection.Assembly.GetExecutingAssembly().GetModules()(0)
        module_name_length = main_module.Name.Length
        module_file_name = main_module.FullyQualifiedName

        ' Modulnamen entfernen
        module_file_name = module_file_name.Remove(module_file_name.Length - module_name_length, module_name_length)
        Return module_file_name
    End Function

    ''' <summary>
    ''' Drops the extension from the last path segment: "C:\src\Hello.vb" has ".vb" (3 characters),
    ''' giving "C:\src\Hello". With no extension, GetExtension returns an empty string and the path
    ''' comes back unchanged.
    ''' </summary>
    Public Shared Function GetSourceFile(ByVal path As String) As String
        Dim extension_length As Integer = System.IO.Path.GetExtension(path).Length
        path = path.Remove(path.Length - extension_length, extension_length)
        Return path
    End Function

    ''' <summary>
    ''' Right-aligns a line number in a four-character field followed by a space: 7 gives "   7 ",
    ''' 42 gives "  42 ", 1234 gives "1234 ". Numbers of five or more digits get no padding.
    ''' </summary>
    Public Function GetNumber(ByVal nr As Integer) As String
        If nr > 999 Then Return CStr(nr) & " "
        If nr > 99 Then Return " " & CStr(nr) & " "
        If nr > 9 Then Return "  " & CStr(nr) & " "
        Return "   " & CStr(nr) & " "
    End Function

    Private Sub ButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExit.Click
        Application.Exit()
    End Sub


    ''' <summary>
    ''' Rebuilds libs and target from scratch on every change, so the result depends only on the
    ''' current boxes and not on the order they were clicked. The text box only displays the
    ''' switches; ButtonComp_Click reads the fields, not the text box.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxForm.CheckedChanged, CheckBoxXML.CheckedChanged, CheckBoxDebug.CheckedChanged, CheckBoxADO.CheckedChanged
        libs = "" : target = ""
        ' This assignment replaces libs while the next lines append to it, so it has to come
        ' first. For example, with Form and XML checked and WinExe selected, the display reads the
        ' three Forms references, then the XML reference, then " /t:winexe ".
        If CheckBoxForm.Checked = True Then libs = " /r:system.dll" + " /r:system.windows.forms.dll" + " /r:system.drawing.dll " 'add libs
        If CheckBoxADO.Checked = True Then libs = libs + " /r:system.data.dll  "  'add libs
        If CheckBoxXML.Checked = True Then libs = libs + " /r:system.xml.dll "  'add libs
        If CheckBoxDebug.Checked = True Then libs = libs + " /debug "

        ' If none of these buttons is checked, target stays empty. If more than one were checked,
        ' the last match in this order would win.
        If RadioButtonExe.Checked = True Then target = " /t:exe " 'select target
        If RadioButtonWinExe.Checked = True Then target = " /t:winexe " 'select target
        If RadioButtonLib.Checked = True Then target = " /t:library " 'select target
        If RadioButtonMod.Checked = True Then target = " /t:module " 'select target

        TextBoxCompOpt2.Text = libs + target
    End Sub


    ''' <summary>
    ''' Same logic as CheckBox_CheckedChanged. The two handlers must be changed together, or libs
    ''' and target would depend on which kind of control changed last.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonExe.CheckedChanged, RadioButtonLib.CheckedChanged, RadioButtonMod.CheckedChanged, RadioButtonWinExe.CheckedChanged
        libs = "" : target = ""
        If CheckBoxForm.Checked = True Then libs = " /r:system.dll" + " /r:system.windows.forms.dll" + " /r:system.drawing.dll "  'add libs
        If CheckBoxADO.Checked = True Then libs = libs + " /r:system.data.dll  "  'add libs
        If CheckBoxXML.Checked = True Then libs = libs + " /r:system.xml.dll " 'add libs
        If CheckBoxDebug.Checked = True Then libs = libs + " /debug "

        If RadioButtonExe.Checked = True Then target = " /t:exe " 'select target
        If RadioButtonWinExe.Checked = True Then target = " /t:winexe " 'select target
        If RadioButtonLib.Checked = True Then target = " /t:library " 'select target
        If RadioButtonMod.Checked = True Then target = " /t:module " 'select target

        TextBoxCompOpt2.Text = libs + target
    End Sub

    ''' <summary>
    ''' Lets the user choose a source file and switches the compiler selection to match the file's
    ''' extension.
    ''' </summary>
    Private Sub ButtonSouce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSouce.Click
        Dim filedlg As New OpenFileDialog
        filedlg.AddExtension = True
        filedlg.CheckFileExists = True
        filedlg.CheckPathExists = True
        ' The dialog starts in Documents only while no source is set; otherwise it keeps its own
        ' default folder.
        If TextBoxSource.Text = "" Then filedlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' Lists the currently selected language's filter first, so it becomes the dialog's default
        ' filter.
        If RadioButtonVBC.Checked = True Then
            filedlg.Filter = "Visual Basic (*.vb)|*.vb|C# (*.cs)|*.cs|All (*.*)|*.*"
        Else
            filedlg.Filter = "C# (*.cs)|*.cs|Visual Basic (*.vb)|*.vb|All (*.*)|*.*"
        End If
        If filedlg.ShowDialog = DialogResult.OK Then
            Me.TextBoxSource.Text = filedlg.FileName
            ' LCase makes ".VB" or ".Cs" match too. Any other extension leaves the compiler
            ' selection as it was.
            If LCase(System.IO.Path.GetExtension(TextBoxSource.Text)) = ".vb" Then RadioButtonVBC.Checked = True
            If LCase(System.IO.Path.GetExtension(TextBoxSource.Text)) = ".cs" Then RadioButtonC.Checked = True

        End If

        filedlg.Dispose()
    End Sub

    Private Sub ButtonIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonIcon.Click
        Dim filedlg As New OpenFileDialog
        filedlg.AddExtension = True
        ' GetPath already ends with a separator, so "Icons" names a subfolder of the program
        ' folder.
        filedlg.InitialDirectory = GetPath() + "Icons"
        filedlg.Filter = "Icon (*.ico)|*.ico"
        If filedlg.ShowDialog = DialogResult.OK Then Me.TextBoxIcon.Text = filedlg.FileName
        filedlg.Dispose()
    End Sub

    Private Sub ButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit.Click
        Try
            If TextBoxSource.Text <> "" Then
                ' Runs the command in the Editor control followed by the quoted source path.
                ' Passing False means the form does not wait for the editor to close.
                Shell(Editor.Text + " " + """" + TextBoxSource.Text + """", AppWinStyle.NormalFocus, False)
            Else
                MessageBox.Show(ErrSrc.Text, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch err As Exception
            MessageBox.Show(err.Message, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        Try
            ' The help file is looked up in the program folder, under the name held in the
            ' HelpFile control.
            System.Windows.Forms.Help.ShowHelp(Me, GetPath() + HelpFile.Text)
        Catch err As Exception
            MessageBox.Show(err.Message, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub ButtonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonComp.Click
        ' ComSpec followed by /k keeps the shell window open after the compiler ends, so its
        ' messages stay visible. This prefix is used only in the shell mode.
        Dim path As String = Environment.ExpandEnvironmentVariables("%comspec% /k ")
        Dim param As String
        Dim source As String = ""
        Dim compiler As String
        Dim out As String
        compiler = "" : param = "" : out = ""

        If TextBoxSource.Text = "" Then
            MessageBox.Show(ErrSrc.Text, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If RadioButtonVBC.Checked = True Then
            compiler = vbc.Text
        Else
            compiler = csc.Text
        End If

        ' Quotes around the path let source files in folders with spaces reach the compiler as one
        ' argument.
        source = " " + """" + TextBoxSource.Text + """" + " "  'source
        param = " " + TextBoxCompOpt1.Text 'add Optios

        If RadioButtonWinExe.Checked = True Then 'add Icon on exe-programm
            ' The quotes wrap the whole switch, path included. The icon is added only for the
            ' WinExe target.
            If TextBoxIcon.Text <> "" Then param = param + " " + """" + "/win32Icon:" + TextBoxIcon.Text + """" + " "
        End If

        ' For example, "C:\src\Hello.vb" becomes the quoted switch "/out:C:\src\Hello.exe".
        out = " " + """" + "/out:" + GetSourceFile(TextBoxSource.Text) + ".exe" + """" + " "

        Try
            ' Shell mode: waiting is True, so the form stays blocked until the shell window, which
            ' /k keeps open, is closed by the user.
            If CheckBoxError.Checked = True Then 'start compiler in one process
                ' The Visual Basic command puts the source before the switches; the C# command
                ' puts target and /out first and the source after them.
                If RadioButtonVBC.Checked = True Then
                    param = path + compiler + source + libs + target + param + out
                Else
                    param = path + compiler + target + out + source + libs + param
                End If
                Me.TextBoxCmdMonitor.Text = param + vbCrLf
                Shell(param, AppWinStyle.NormalFocus, True)
            Else                                                      'start compiler in second process
                ' Separate-process mode: the compiler becomes FileName and everything else goes
                ' into Arguments, so the shell prefix is not used.
                If RadioButtonVBC.Checked = True Then
                    param = source + libs + param + target + out
                Else
                    param = target + out + source + libs + param
                End If
                Me.TextBoxCmdMonitor.Text = compiler + param + vbCrLf
                With app_comp
                    .EnableRaisingEvents = False
                    With .StartInfo
                        .FileName = compiler
                        .Arguments = param
                        .WindowStyle = ProcessWindowStyle.Normal
                        .CreateNoWindow = True
                        ' UseShellExecute must be False for standard input and output to be
                        ' redirected.
                        .UseShellExecute = False
                        .RedirectStandardInput = True
                        .RedirectStandardOutput = True
                    End With
                    ' Reading starts right after Start, so the compiler can keep writing while
                    ' this method waits.
                    .Start()
                    Dim output As Threading.Tasks.Task(Of String) = .StandardOutput.ReadToEndAsync()
                    .StandardInput.WriteLine("Exit") ' in case compiler hungs -> keyboard input 
                    ' After up to five seconds a still-running compiler is killed. output.Result
                    ' below then blocks until its output stream closes.
                    .WaitForExit(5000)                'wait up to 5 seconds
                    If Not .HasExited Then
                        .Kill()
                        Me.TextBoxCmdMonitor.AppendText("### -> Compiler hungs -> killed by DotNET-IDE ###" + vbCrLf)
                    End If
                    ' Output is read while the compiler runs, so a full pipe cannot stall it, and
                    ' the monitor shows it all at once, after the banner line.
                    Me.TextBoxCmdMonitor.AppendText(vbCrLf + output.Result + vbCrLf)
                    ' An exit code of zero is reported as success; any other code shows the error
                    ' banner.
                    If .ExitCode = 0 Then
                        Me.TextBoxCmdMonitor.AppendText("Ready " + vbCrLf)
                    Else
                        Me.TextBoxCmdMonitor.AppendText("Ready - ### Errors found :-( ###" + vbCrLf)
                    End If
                End With
            End If
        Catch err As Exception
            ' Shows the command as built so far, so a wrong compiler path or switch can be seen.
            MessageBox.Show(err.Message + vbCrLf + param, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Reached after both compile modes, even when the compiler reported errors, because those
        ' errors raise no exception. Only an exception skips it.
        Me.TextBoxRunCmd.Text = GetSourceFile(TextBoxSource.Text) + ".exe"
    End Sub

    ''' <summary>
    ''' Runs the command from TextBoxRunCmd, either through Shell without waiting or as app_exe with
    ''' its output captured.
    ''' </summary>
    Private Sub ButtonRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRun.Click
        Dim File, Param As String
        File = "" : Param = ""
        If TextBoxRunCmd.Text = "" Then
            MessageBox.Show(ErrCmd.Text, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            If CheckBoxCon.Checked = True Then  'start in 1 process
                ' Only the program path is quoted here; the parameters are passed exactly as
                ' typed, so the user controls their quoting.
                File = """" + TextBoxRunCmd.Text + """"
                Param = TextBoxParam.Text
                Me.TextBoxCmdMonitor.Text = File + " " + Param
                Shell(File + " " + Param, AppWinStyle.NormalFocus, False)
            Else                                'start in second process
                ' No quotes here, because FileName takes the whole path as one value.
                File = TextBoxRunCmd.Text
                Param = TextBoxParam.Text
                Me.TextBoxCmdMonitor.Text = File + " " + Param
                With app_exe
                    .EnableRaisingEvents = False
                    With .StartInfo
                        .FileName = File
                        .Arguments = Param
                        .WindowStyle = ProcessWindowStyle.Normal
                        .UseShellExecute = False
                        .RedirectStandardOutput = True
                    End With
                    .Start()
                    Dim output As Threading.Tasks.Task(Of String) = .StandardOutput.ReadToEndAsync()
                    ' This polls every 200 ms on the UI thread, so the form does not respond until
                    ' the started program exits. Its output, read meanwhile, is shown after that.
                    While .HasExited = False
                        System.Threading.Thread.Sleep(200)
                    End While
                    ' output.Result is complete here, since the process has exited and its output
                    ' stream is closed.
                    Me.TextBoxCmdMonitor.AppendText(vbCrLf + output.Result + vbCrLf + vbCrLf + "==> ExitCode: " + CStr(.ExitCode))
                End With
            End If
        Catch err As Exception
            MessageBox.Show(err.Message + vbCrLf + File, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Writes a header and a numbered copy of the source to a temporary file, opens it in the
    ''' editor, and deletes it after one second.
    ''' </summary>
    Private Sub ButtonView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonView.Click
        Dim path As String = TextBoxSource.Text
        Dim temppath As String = ""
        Dim aline As String = ""
        Dim number As Integer = 1
        Dim FileOpen As IO.FileStream
        Dim FileSave As IO.FileStream
        Dim Reader As IO.TextReader
        Dim Writer As IO.TextWriter

        If path = "" Then
            MessageBox.Show(ErrSrc.Text, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' If the path does not exist, nothing happens and no message is shown.
        If IO.File.Exists(path) = True Then
            Try
                ' FileShare.ReadWrite allows reading a file that another program, such as the
                ' editor, still holds open for writing.
                FileOpen = New IO.FileStream(path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite) 'open source
                Reader = New IO.StreamReader(FileOpen)
                ' GetTempFileName creates an empty file, which FileMode.Create then overwrites.
                temppath = IO.Path.GetTempFileName() 'create temp.name
                FileSave = New IO.FileStream(temppath, IO.FileMode.Create) 'write to temp.Datei
                Writer = New IO.StreamWriter(FileSave)
                Writer.WriteLine("Date: " + CStr(Today) + "  File: " + path + vbCrLf + vbCrLf)
                While True
                    aline = Reader.ReadLine()
                    If aline Is Nothing Then
                        Exit While
                    End If
                    Writer.WriteLine(GetNumber(number) + aline)
                    number = number + 1
                End While
                ' Closing the writer before Shell flushes its buffer, so the editor sees the full
                ' text.
                Reader.Close()
                FileOpen.Close()
                Writer.Close()
                FileSave.Close()
                Shell(Editor.Text + " " + """" + temppath + """", AppWinStyle.NormalFocus, False)
                ' The editor must have loaded the file within this second, because the file is
                ' deleted right afterwards.
                System.Threading.Thread.Sleep(1000)
                IO.File.Delete(temppath)
            Catch err As Exception
                MessageBox.Show(err.Message, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies a chosen template to a new file and makes that file the current source.
    ''' </summary>
    Private Sub ButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNew.Click
        Dim choice As String
        Dim ext As String
        Dim filedlg2 As System.Windows.Forms.SaveFileDialog
        Dim filedlg As New OpenFileDialog
        filedlg.AddExtension = True
        filedlg.CheckFileExists = True
        filedlg.CheckPathExists = True
        filedlg.Filter = "Template (*.vb;*.cs)|*.vb;*.cs|All (*.*)|*.*"
        filedlg.InitialDirectory = GetPath() + "Templates"
        If filedlg.ShowDialog = DialogResult.OK Then
            Dim path As String = filedlg.FileName
            ext = LCase(System.IO.Path.GetExtension(path))
            ' In a single-line If, both statements after Then depend on the condition.
            If ext = ".vb" Then RadioButtonVBC.Checked = True : choice = "Visual Basic (*.vb)|*.vb"
            If ext = ".cs" Then choice = "C# (*.cs)|*.cs" : RadioButtonC.Checked = True
            ' For any other extension, the save dialog offers both languages and the compiler
            ' selection is left unchanged.
            If ext <> ".cs" And ext <> ".vb" Then choice = "Visual Basic (*.vb)|*.vb|C# (*.cs)|*.cs"
            filedlg2 = New SaveFileDialog()
            filedlg2.AddExtension = True
            filedlg2.Filter = choice
            If TextBoxSource.Text <> "" Then
                filedlg2.InitialDirectory = System.IO.Path.GetDirectoryName(TextBoxSource.Text)
            Else
                filedlg2.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            End If
            If filedlg2.ShowDialog = DialogResult.OK Then
                Dim newpath As String = filedlg2.FileName
                Try
                    ' Passing True overwrites an existing file at the chosen path. TextBoxSource
                    ' changes only if the copy succeeds.
                    System.IO.File.Copy(path, newpath, True)
                    TextBoxSource.Text = newpath
                Catch err As Exception
                    MessageBox.Show(err.Message, ErrHead.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If
            filedlg2.Dispose()
        End If
        filedlg.Dispose()

    End Sub

    Private Sub TextBoxSource_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSource.TextChanged
        ' For example, "Hello.vb" produces the caption "Hello.vb -" followed by Title.
        Me.Text = System.IO.Path.GetFileName(TextBoxSource.Text) + " -" + Title
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Title
        ' On platforms other than Win32NT, the shell-mode check box is disabled so the user cannot
        ' change it.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then
            MessageBox.Show("Windows 9x detected, disable options", Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            CheckBoxError.Enabled = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Passes the label's own text to Process.Start.
        Process.Start(LinkLabel1.Text)
    End Sub

End Class
