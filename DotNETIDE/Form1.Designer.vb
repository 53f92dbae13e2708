Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBoxRunCmd As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxParam As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCmdMonitor As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxIcon As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCompOpt1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSource As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxDebug As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonMod As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLib As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonWinExe As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonExe As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonRun As System.Windows.Forms.Button
    Friend WithEvents ButtonHelp As System.Windows.Forms.Button
    Friend WithEvents ButtonExit As System.Windows.Forms.Button
    Friend WithEvents TextBoxCompOpt2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonNew As System.Windows.Forms.Button
    Friend WithEvents ButtonEdit As System.Windows.Forms.Button
    Friend WithEvents ButtonView As System.Windows.Forms.Button
    Friend WithEvents CheckBoxXML As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxADO As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxForm As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonIcon As System.Windows.Forms.Button
    Friend WithEvents ButtonSouce As System.Windows.Forms.Button
    Friend WithEvents RadioButtonVBC As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonC As System.Windows.Forms.RadioButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents vbc As System.Windows.Forms.Label
    Friend WithEvents Editor As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCon As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonComp As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxError As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpFile As System.Windows.Forms.Label
    Friend WithEvents csc As System.Windows.Forms.Label
    Friend WithEvents ErrCmd As System.Windows.Forms.Label
    Friend WithEvents ErrHead As System.Windows.Forms.Label
    Friend WithEvents ErrSrc As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim appReader As System.Configuration.AppSettingsReader = New System.Configuration.AppSettingsReader()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.TextBoxRunCmd = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxCmdMonitor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxParam = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ErrHead = New System.Windows.Forms.Label()
        Me.vbc = New System.Windows.Forms.Label()
        Me.csc = New System.Windows.Forms.Label()
        Me.ErrCmd = New System.Windows.Forms.Label()
        Me.ErrSrc = New System.Windows.Forms.Label()
        Me.HelpFile = New System.Windows.Forms.Label()
        Me.Editor = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonMod = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLib = New System.Windows.Forms.RadioButton()
        Me.RadioButtonWinExe = New System.Windows.Forms.RadioButton()
        Me.RadioButtonExe = New System.Windows.Forms.RadioButton()
        Me.CheckBoxCon = New System.Windows.Forms.CheckBox()
        Me.CheckBoxError = New System.Windows.Forms.CheckBox()
        Me.ButtonComp = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonC = New System.Windows.Forms.RadioButton()
        Me.RadioButtonVBC = New System.Windows.Forms.RadioButton()
        Me.ButtonView = New System.Windows.Forms.Button()
        Me.ButtonEdit = New System.Windows.Forms.Button()
        Me.TextBoxCompOpt2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxXML = New System.Windows.Forms.CheckBox()
        Me.CheckBoxADO = New System.Windows.Forms.CheckBox()
        Me.CheckBoxForm = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDebug = New System.Windows.Forms.CheckBox()
        Me.ButtonIcon = New System.Windows.Forms.Button()
        Me.ButtonSouce = New System.Windows.Forms.Button()
        Me.TextBoxIcon = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxCompOpt1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxSource = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonNew = New System.Windows.Forms.Button()
        Me.ButtonRun = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.ButtonHelp = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxRunCmd
        '
        Me.TextBoxRunCmd.Location = New System.Drawing.Point(80, 24)
        Me.TextBoxRunCmd.Name = "TextBoxRunCmd"
        Me.TextBoxRunCmd.Size = New System.Drawing.Size(536, 20)
        Me.TextBoxRunCmd.TabIndex = 7
        Me.TextBoxRunCmd.Text = CType(appReader.GetValue("TextBoxRunCmd.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.TextBoxRunCmd, CType(appReader.GetValue("TextBoxRunCmd.ToolTip", GetType(System.String)), String))
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = CType(appReader.GetValue("Label4.Text", GetType(System.String)), String)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBoxCmdMonitor, Me.Label6, Me.TextBoxParam, Me.Label5, Me.TextBoxRunCmd, Me.Label4, Me.ErrHead, Me.vbc, Me.csc})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 264)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(624, 184)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = CType(appReader.GetValue("GroupBox1.Text", GetType(System.String)), String)
        '
        'TextBoxCmdMonitor
        '
        Me.TextBoxCmdMonitor.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxCmdMonitor.Location = New System.Drawing.Point(80, 88)
        Me.TextBoxCmdMonitor.Multiline = True
        Me.TextBoxCmdMonitor.Name = "TextBoxCmdMonitor"
        Me.TextBoxCmdMonitor.ReadOnly = CType(appReader.GetValue("TextBoxCmdMonitor.ReadOnly", GetType(System.Boolean)), Boolean)
        Me.TextBoxCmdMonitor.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxCmdMonitor.Size = New System.Drawing.Size(536, 88)
        Me.TextBoxCmdMonitor.TabIndex = 11
        Me.TextBoxCmdMonitor.Text = CType(appReader.GetValue("TextBoxCmdMonitor.Text", GetType(System.String)), String)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 32)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = CType(appReader.GetValue("Label6.Text", GetType(System.String)), String)
        '
        'TextBoxParam
        '
        Me.TextBoxParam.Location = New System.Drawing.Point(80, 56)
        Me.TextBoxParam.Name = "TextBoxParam"
        Me.TextBoxParam.Size = New System.Drawing.Size(536, 20)
        Me.TextBoxParam.TabIndex = 9
        Me.TextBoxParam.Text = CType(appReader.GetValue("TextBoxParam.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.TextBoxParam, CType(appReader.GetValue("TextBoxParam.ToolTip", GetType(System.String)), String))
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = CType(appReader.GetValue("Label5.Text", GetType(System.String)), String)
        '
        'ErrHead
        '
        Me.ErrHead.Location = New System.Drawing.Point(16, 120)
        Me.ErrHead.Name = "ErrHead"
        Me.ErrHead.Size = New System.Drawing.Size(32, 16)
        Me.ErrHead.TabIndex = 16
        Me.ErrHead.Text = CType(appReader.GetValue("ErrHead.Text", GetType(System.String)), String)
        Me.ErrHead.Visible = False
        '
        'vbc
        '
        Me.vbc.Location = New System.Drawing.Point(16, 152)
        Me.vbc.Name = "vbc"
        Me.vbc.Size = New System.Drawing.Size(56, 16)
        Me.vbc.TabIndex = 12
        Me.vbc.Text = CType(appReader.GetValue("vbc.Text", GetType(System.String)), String)
        Me.vbc.Visible = False
        '
        'csc
        '
        Me.csc.Location = New System.Drawing.Point(16, 136)
        Me.csc.Name = "csc"
        Me.csc.Size = New System.Drawing.Size(56, 16)
        Me.csc.TabIndex = 13
        Me.csc.Text = CType(appReader.GetValue("csc.Text", GetType(System.String)), String)
        Me.csc.Visible = False
        '
        'ErrCmd
        '
        Me.ErrCmd.Location = New System.Drawing.Point(472, 448)
        Me.ErrCmd.Name = "ErrCmd"
        Me.ErrCmd.Size = New System.Drawing.Size(80, 23)
        Me.ErrCmd.TabIndex = 18
        Me.ErrCmd.Text = CType(appReader.GetValue("ErrCmd.Text", GetType(System.String)), String)
        Me.ErrCmd.Visible = False
        '
        'ErrSrc
        '
        Me.ErrSrc.Location = New System.Drawing.Point(568, 448)
        Me.ErrSrc.Name = "ErrSrc"
        Me.ErrSrc.Size = New System.Drawing.Size(64, 23)
        Me.ErrSrc.TabIndex = 17
        Me.ErrSrc.Text = CType(appReader.GetValue("ErrSrc.Text", GetType(System.String)), String)
        Me.ErrSrc.Visible = False
        '
        'HelpFile
        '
        Me.HelpFile.Location = New System.Drawing.Point(24, 456)
        Me.HelpFile.Name = "HelpFile"
        Me.HelpFile.Size = New System.Drawing.Size(72, 23)
        Me.HelpFile.TabIndex = 15
        Me.HelpFile.Text = CType(appReader.GetValue("HelpFile.Text", GetType(System.String)), String)
        Me.HelpFile.Visible = False
        '
        'Editor
        '
        Me.Editor.Location = New System.Drawing.Point(112, 456)
        Me.Editor.Name = "Editor"
        Me.Editor.Size = New System.Drawing.Size(72, 23)
        Me.Editor.TabIndex = 14
        Me.Editor.Text = CType(appReader.GetValue("Editor.Text", GetType(System.String)), String)
        Me.Editor.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox3, Me.CheckBoxCon, Me.CheckBoxError, Me.ButtonComp, Me.GroupBox4, Me.ButtonView, Me.ButtonEdit, Me.TextBoxCompOpt2, Me.CheckBoxXML, Me.CheckBoxADO, Me.CheckBoxForm, Me.CheckBoxDebug, Me.ButtonIcon, Me.ButtonSouce, Me.TextBoxIcon, Me.Label3, Me.TextBoxCompOpt1, Me.Label2, Me.TextBoxSource, Me.Label1, Me.ButtonNew, Me.ButtonRun, Me.GroupBox5, Me.GroupBox6, Me.GroupBox7})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(624, 256)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = CType(appReader.GetValue("GroupBox2.Text", GetType(System.String)), String)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButtonMod, Me.RadioButtonLib, Me.RadioButtonWinExe, Me.RadioButtonExe})
        Me.GroupBox3.Location = New System.Drawing.Point(504, 56)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(112, 120)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = CType(appReader.GetValue("GroupBox3.Text", GetType(System.String)), String)
        '
        'RadioButtonMod
        '
        Me.RadioButtonMod.Location = New System.Drawing.Point(16, 88)
        Me.RadioButtonMod.Name = "RadioButtonMod"
        Me.RadioButtonMod.Size = New System.Drawing.Size(88, 24)
        Me.RadioButtonMod.TabIndex = 23
        Me.RadioButtonMod.Text = CType(appReader.GetValue("RadioButtonMod.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.RadioButtonMod, CType(appReader.GetValue("RadioButtonMod.ToolTip", GetType(System.String)), String))
        '
        'RadioButtonLib
        '
        Me.RadioButtonLib.Location = New System.Drawing.Point(16, 64)
        Me.RadioButtonLib.Name = "RadioButtonLib"
        Me.RadioButtonLib.Size = New System.Drawing.Size(88, 24)
        Me.RadioButtonLib.TabIndex = 22
        Me.RadioButtonLib.Text = CType(appReader.GetValue("RadioButtonLib.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.RadioButtonLib, CType(appReader.GetValue("RadioButtonLib.ToolTip", GetType(System.String)), String))
        '
        'RadioButtonWinExe
        '
        Me.RadioButtonWinExe.Checked = CType(appReader.GetValue("RadioButtonWinExe.Checked", GetType(System.Boolean)), Boolean)
        Me.RadioButtonWinExe.Location = New System.Drawing.Point(16, 40)
        Me.RadioButtonWinExe.Name = "RadioButtonWinExe"
        Me.RadioButtonWinExe.Size = New System.Drawing.Size(88, 24)
        Me.RadioButtonWinExe.TabIndex = 21
        Me.RadioButtonWinExe.TabStop = True
        Me.RadioButtonWinExe.Text = CType(appReader.GetValue("RadioButtonWinExe.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.RadioButtonWinExe, CType(appReader.GetValue("RadioButtonWinExe.ToolTip", GetType(System.String)), String))
        '
        'RadioButtonExe
        '
        Me.RadioButtonExe.Checked = CType(appReader.GetValue("RadioButtonExe.Checked", GetType(System.Boolean)), Boolean)
        Me.RadioButtonExe.Location = New System.Drawing.Point(16, 16)
        Me.RadioButtonExe.Name = "RadioButtonExe"
        Me.RadioButtonExe.Size = New System.Drawing.Size(88, 24)
        Me.RadioButtonExe.TabIndex = 20
        Me.RadioButtonExe.Text = CType(appReader.GetValue("RadioButtonExe.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.RadioButtonExe, CType(appReader.GetValue("RadioButtonExe.ToolTip", GetType(System.String)), String))
        '
        'CheckBoxCon
        '
        Me.CheckBoxCon.Checked = CType(appReader.GetValue("CheckBoxCon.Checked", GetType(System.Boolean)), Boolean)
        Me.CheckBoxCon.Location = New System.Drawing.Point(440, 88)
        Me.CheckBoxCon.Name = "CheckBoxCon"
        Me.CheckBoxCon.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxCon.TabIndex = 37
        Me.CheckBoxCon.Text = CType(appReader.GetValue("CheckBoxCon.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.CheckBoxCon, CType(appReader.GetValue("CheckBoxCon.ToolTip", GetType(System.String)), String))
        Me.CheckBoxCon.Visible = CType(appReader.GetValue("CheckBoxCon.Visible", GetType(System.Boolean)), Boolean)
        '
        'CheckBoxError
        '
        Me.CheckBoxError.Checked = CType(appReader.GetValue("CheckBoxComWin.Checked", GetType(System.Boolean)), Boolean)
        Me.CheckBoxError.Location = New System.Drawing.Point(440, 72)
        Me.CheckBoxError.Name = "CheckBoxError"
        Me.CheckBoxError.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxError.TabIndex = 36
        Me.CheckBoxError.Text = CType(appReader.GetValue("CheckBoxComWin.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.CheckBoxError, CType(appReader.GetValue("CheckBoxError.ToolTip", GetType(System.String)), String))
        Me.CheckBoxError.Visible = CType(appReader.GetValue("CheckBoxComWin.Visible", GetType(System.Boolean)), Boolean)
        '
        'ButtonComp
        '
        Me.ButtonComp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ButtonComp.Location = New System.Drawing.Point(256, 208)
        Me.ButtonComp.Name = "ButtonComp"
        Me.ButtonComp.Size = New System.Drawing.Size(64, 24)
        Me.ButtonComp.TabIndex = 32
        Me.ButtonComp.Text = CType(appReader.GetValue("ButtonComp.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.ButtonComp, CType(appReader.GetValue("ButtonComp.ToolTip", GetType(System.String)), String))
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.RadioButtonC, Me.RadioButtonVBC})
        Me.GroupBox4.Location = New System.Drawing.Point(536, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(80, 48)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = CType(appReader.GetValue("GroupBox4.Text", GetType(System.String)), String)
        '
        'RadioButtonC
        '
        Me.RadioButtonC.Checked = CType(appReader.GetValue("RadioButtonC.Checked", GetType(System.Boolean)), Boolean)
        Me.RadioButtonC.Location = New System.Drawing.Point(8, 24)
        Me.RadioButtonC.Name = "RadioButtonC"
        Me.RadioButtonC.Size = New System.Drawing.Size(64, 16)
        Me.RadioButtonC.TabIndex = 30
        Me.RadioButtonC.Text = CType(appReader.GetValue("RadioButtonC.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.RadioButtonC, CType(appReader.GetValue("RadioButtonC.ToolTip", GetType(System.String)), String))
        '
        'RadioButtonVBC
        '
        Me.RadioButtonVBC.Checked = CType(appReader.GetValue("RadioButtonVBC.Checked", GetType(System.Boolean)), Boolean)
        Me.RadioButtonVBC.Location = New System.Drawing.Point(8, 8)
        Me.RadioButtonVBC.Name = "RadioButtonVBC"
        Me.RadioButtonVBC.Size = New System.Drawing.Size(56, 16)
        Me.RadioButtonVBC.TabIndex = 29
        Me.RadioButtonVBC.TabStop = True
        Me.RadioButtonVBC.Tag = ""
        Me.RadioButtonVBC.Text = CType(appReader.GetValue("RadioButtonVBC.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.RadioButtonVBC, CType(appReader.GetValue("RadioButtonVBC.ToolTip", GetType(System.String)), String))
        '
        'ButtonView
        '
        Me.ButtonView.Location = New System.Drawing.Point(160, 208)
        Me.ButtonView.Name = "ButtonView"
        Me.ButtonView.Size = New System.Drawing.Size(64, 24)
        Me.ButtonView.TabIndex = 26
        Me.ButtonView.Text = CType(appReader.GetValue("ButtonView.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.ButtonView, CType(appReader.GetValue("ButtonView.ToolTip", GetType(System.String)), String))
        '
        'ButtonEdit
        '
        Me.ButtonEdit.Location = New System.Drawing.Point(88, 208)
        Me.ButtonEdit.Name = "ButtonEdit"
        Me.ButtonEdit.Size = New System.Drawing.Size(64, 24)
        Me.ButtonEdit.TabIndex = 25
        Me.ButtonEdit.Text = CType(appReader.GetValue("ButtonEdit.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.ButtonEdit, CType(appReader.GetValue("ButtonEdit.ToolTip", GetType(System.String)), String))
        '
        'TextBoxCompOpt2
        '
        Me.TextBoxCompOpt2.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextBoxCompOpt2.Location = New System.Drawing.Point(56, 112)
        Me.TextBoxCompOpt2.Multiline = True
        Me.TextBoxCompOpt2.Name = "TextBoxCompOpt2"
        Me.TextBoxCompOpt2.ReadOnly = CType(appReader.GetValue("TextBoxCompOpt2.ReadOnly", GetType(System.Boolean)), Boolean)
        Me.TextBoxCompOpt2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxCompOpt2.Size = New System.Drawing.Size(440, 40)
        Me.TextBoxCompOpt2.TabIndex = 24
        Me.TextBoxCompOpt2.Text = CType(appReader.GetValue("TextBoxCompOpt2.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.TextBoxCompOpt2, CType(appReader.GetValue("TextBoxCompOpt2.ToolTip", GetType(System.String)), String))
        Me.TextBoxCompOpt2.WordWrap = CType(appReader.GetValue("TextBoxCompOpt2.WordWrap", GetType(System.Boolean)), Boolean)
        '
        'CheckBoxXML
        '
        Me.CheckBoxXML.Checked = CType(appReader.GetValue("CheckBoxXML.Checked", GetType(System.Boolean)), Boolean)
        Me.CheckBoxXML.Location = New System.Drawing.Point(368, 88)
        Me.CheckBoxXML.Name = "CheckBoxXML"
        Me.CheckBoxXML.Size = New System.Drawing.Size(64, 16)
        Me.CheckBoxXML.TabIndex = 23
        Me.CheckBoxXML.Text = CType(appReader.GetValue("CheckBoxXML.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.CheckBoxXML, CType(appReader.GetValue("CheckBoxXML.ToolTip", GetType(System.String)), String))
        '
        'CheckBoxADO
        '
        Me.CheckBoxADO.Checked = CType(appReader.GetValue("CheckBoxADO.Checked", GetType(System.Boolean)), Boolean)
        Me.CheckBoxADO.Location = New System.Drawing.Point(368, 72)
        Me.CheckBoxADO.Name = "CheckBoxADO"
        Me.CheckBoxADO.Size = New System.Drawing.Size(80, 16)
        Me.CheckBoxADO.TabIndex = 22
        Me.CheckBoxADO.Text = CType(appReader.GetValue("CheckBoxADO.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.CheckBoxADO, CType(appReader.GetValue("CheckBoxADO.ToolTip", GetType(System.String)), String))
        '
        'CheckBoxForm
        '
        Me.CheckBoxForm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxForm.Checked = CType(appReader.GetValue("CheckBoxForm.Checked", GetType(System.Boolean)), Boolean)
        Me.CheckBoxForm.Location = New System.Drawing.Point(368, 56)
        Me.CheckBoxForm.Name = "CheckBoxForm"
        Me.CheckBoxForm.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxForm.TabIndex = 21
        Me.CheckBoxForm.Text = CType(appReader.GetValue("CheckBoxForm.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.CheckBoxForm, CType(appReader.GetValue("CheckBoxForm.ToolTip", GetType(System.String)), String))
        '
        'CheckBoxDebug
        '
        Me.CheckBoxDebug.Checked = CType(appReader.GetValue("CheckBoxDebug.Checked", GetType(System.Boolean)), Boolean)
        Me.CheckBoxDebug.Location = New System.Drawing.Point(440, 56)
        Me.CheckBoxDebug.Name = "CheckBoxDebug"
        Me.CheckBoxDebug.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxDebug.TabIndex = 19
        Me.CheckBoxDebug.Text = CType(appReader.GetValue("CheckBoxDebug.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.CheckBoxDebug, CType(appReader.GetValue("CheckBoxDebug.ToolTip", GetType(System.String)), String))
        '
        'ButtonIcon
        '
        Me.ButtonIcon.Location = New System.Drawing.Point(432, 168)
        Me.ButtonIcon.Name = "ButtonIcon"
        Me.ButtonIcon.Size = New System.Drawing.Size(64, 24)
        Me.ButtonIcon.TabIndex = 13
        Me.ButtonIcon.Text = CType(appReader.GetValue("ButtonIcon.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.ButtonIcon, CType(appReader.GetValue("ButtonIcon.ToolTip", GetType(System.String)), String))
        '
        'ButtonSouce
        '
        Me.ButtonSouce.Location = New System.Drawing.Point(464, 24)
        Me.ButtonSouce.Name = "ButtonSouce"
        Me.ButtonSouce.Size = New System.Drawing.Size(64, 24)
        Me.ButtonSouce.TabIndex = 12
        Me.ButtonSouce.Text = CType(appReader.GetValue("ButtonSouce.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.ButtonSouce, CType(appReader.GetValue("ButtonSouce.ToolTip", GetType(System.String)), String))
        '
        'TextBoxIcon
        '
        Me.TextBoxIcon.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxIcon.Location = New System.Drawing.Point(56, 168)
        Me.TextBoxIcon.Name = "TextBoxIcon"
        Me.TextBoxIcon.ReadOnly = CType(appReader.GetValue("TextBoxIcon.ReadOnly", GetType(System.Boolean)), Boolean)
        Me.TextBoxIcon.Size = New System.Drawing.Size(368, 20)
        Me.TextBoxIcon.TabIndex = 11
        Me.TextBoxIcon.Text = CType(appReader.GetValue("TextBoxIcon.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.TextBoxIcon, CType(appReader.GetValue("TextBoxIcon.ToolTip", GetType(System.String)), String))
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = CType(appReader.GetValue("Label3.Text", GetType(System.String)), String)
        '
        'TextBoxCompOpt1
        '
        Me.TextBoxCompOpt1.Location = New System.Drawing.Point(56, 56)
        Me.TextBoxCompOpt1.Multiline = True
        Me.TextBoxCompOpt1.Name = "TextBoxCompOpt1"
        Me.TextBoxCompOpt1.ReadOnly = CType(appReader.GetValue("TextBoxCompOpt1.ReadOnly", GetType(System.Boolean)), Boolean)
        Me.TextBoxCompOpt1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxCompOpt1.Size = New System.Drawing.Size(296, 48)
        Me.TextBoxCompOpt1.TabIndex = 9
        Me.TextBoxCompOpt1.Text = CType(appReader.GetValue("TextBoxCompOpt1.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.TextBoxCompOpt1, CType(appReader.GetValue("TextBoxCompOpt1.ToolTip", GetType(System.String)), String))
        Me.TextBoxCompOpt1.WordWrap = CType(appReader.GetValue("TextBoxCompOpt1.WordWrap", GetType(System.Boolean)), Boolean)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 48)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = CType(appReader.GetValue("Label2.Text", GetType(System.String)), String)
        '
        'TextBoxSource
        '
        Me.TextBoxSource.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxSource.Location = New System.Drawing.Point(56, 16)
        Me.TextBoxSource.Multiline = True
        Me.TextBoxSource.Name = "TextBoxSource"
        Me.TextBoxSource.ReadOnly = CType(appReader.GetValue("TextBoxSource.ReadOnly", GetType(System.Boolean)), Boolean)
        Me.TextBoxSource.Size = New System.Drawing.Size(400, 32)
        Me.TextBoxSource.TabIndex = 7
        Me.TextBoxSource.Text = CType(appReader.GetValue("TextBoxSource.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.TextBoxSource, CType(appReader.GetValue("TextBoxSource.ToolTip", GetType(System.String)), String))
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 24)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = CType(appReader.GetValue("Label1.Text", GetType(System.String)), String)
        '
        'ButtonNew
        '
        Me.ButtonNew.Location = New System.Drawing.Point(16, 208)
        Me.ButtonNew.Name = "ButtonNew"
        Me.ButtonNew.Size = New System.Drawing.Size(64, 24)
        Me.ButtonNew.TabIndex = 24
        Me.ButtonNew.Text = CType(appReader.GetValue("ButtonNew.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.ButtonNew, CType(appReader.GetValue("ButtonNew.ToolTip", GetType(System.String)), String))
        '
        'ButtonRun
        '
        Me.ButtonRun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ButtonRun.Location = New System.Drawing.Point(328, 208)
        Me.ButtonRun.Name = "ButtonRun"
        Me.ButtonRun.Size = New System.Drawing.Size(64, 24)
        Me.ButtonRun.TabIndex = 21
        Me.ButtonRun.Text = CType(appReader.GetValue("ButtonRun.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.ButtonRun, CType(appReader.GetValue("ButtonRun.ToolTip", GetType(System.String)), String))
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(8, 192)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(224, 48)
        Me.GroupBox5.TabIndex = 33
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = CType(appReader.GetValue("GroupBox5.Text", GetType(System.String)), String)
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonExit, Me.ButtonHelp})
        Me.GroupBox6.Location = New System.Drawing.Point(464, 192)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(152, 48)
        Me.GroupBox6.TabIndex = 34
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = CType(appReader.GetValue("GroupBox6.Text", GetType(System.String)), String)
        '
        'ButtonExit
        '
        Me.ButtonExit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ButtonExit.Location = New System.Drawing.Point(80, 16)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(64, 24)
        Me.ButtonExit.TabIndex = 23
        Me.ButtonExit.Text = CType(appReader.GetValue("ButtonExit.Text", GetType(System.String)), String)
        Me.ToolTip1.SetToolTip(Me.ButtonExit, CType(appReader.GetValue("ButtonExit.ToolTip", GetType(System.String)), String))
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ButtonHelp.Location = New System.Drawing.Point(8, 16)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(64, 24)
        Me.ButtonHelp.TabIndex = 22
        Me.ButtonHelp.Text = CType(appReader.GetValue("ButtonHelp.Text", GetType(System.String)), String)
        '
        'GroupBox7
        '
        Me.GroupBox7.Location = New System.Drawing.Point(248, 192)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(152, 48)
        Me.GroupBox7.TabIndex = 35
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = CType(appReader.GetValue("GroupBox7.Text", GetType(System.String)), String)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.LinkArea = New System.Windows.Forms.LinkArea(0, 23)
        Me.LinkLabel1.Location = New System.Drawing.Point(272, 454)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(128, 20)
        Me.LinkLabel1.TabIndex = 19
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.site.example"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(642, 471)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.GroupBox1, Me.HelpFile, Me.ErrSrc, Me.ErrCmd, Me.Editor, Me.LinkLabel1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "DotNET-IDE V 2.5 (Freeware by J. Doe)"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
