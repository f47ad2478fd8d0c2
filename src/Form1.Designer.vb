<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CB_Archive = New System.Windows.Forms.CheckBox()
        Me.TB_Archive = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TB_APort = New System.Windows.Forms.TextBox()
        Me.Label_AP = New System.Windows.Forms.Label()
        Me.Lbl_AP = New System.Windows.Forms.Label()
        Me.Btn_HelpAP = New System.Windows.Forms.Button()
        Me.Label_AT = New System.Windows.Forms.Label()
        Me.Lbl_AT = New System.Windows.Forms.Label()
        Me.Btn_HelpAT = New System.Windows.Forms.Button()
        Me.CB_SQL = New System.Windows.Forms.CheckBox()
        Me.TB_SQL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB_SQLport = New System.Windows.Forms.TextBox()
        Me.CB_DBsameArch = New System.Windows.Forms.CheckBox()
        Me.CB_ODBC = New System.Windows.Forms.CheckBox()
        Me.CB_Default = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TB_Instance = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TB_SQLuser = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TB_SQLpw = New System.Windows.Forms.TextBox()
        Me.Label_SQLP = New System.Windows.Forms.Label()
        Me.Lbl_SQLP = New System.Windows.Forms.Label()
        Me.Btn_HelpSQLP = New System.Windows.Forms.Button()
        Me.Label_SQLT = New System.Windows.Forms.Label()
        Me.Lbl_SQLT = New System.Windows.Forms.Label()
        Me.Btn_HelpSQLT = New System.Windows.Forms.Button()
        Me.Label_ODBC = New System.Windows.Forms.Label()
        Me.Lbl_ODBC = New System.Windows.Forms.Label()
        Me.Btn_HelpODBC = New System.Windows.Forms.Button()
        Me.CB_SNL = New System.Windows.Forms.CheckBox()
        Me.TB_SNL = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TB_SNLport = New System.Windows.Forms.TextBox()
        Me.CB_SNLsameArch = New System.Windows.Forms.CheckBox()
        Me.CB_DynDaemon = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TB_SNLhelpPort = New System.Windows.Forms.TextBox()
        Me.Label_SNLP = New System.Windows.Forms.Label()
        Me.Lbl_SNLP = New System.Windows.Forms.Label()
        Me.Btn_HelpSNLP = New System.Windows.Forms.Button()
        Me.Label_SNLT = New System.Windows.Forms.Label()
        Me.Lbl_SNLT = New System.Windows.Forms.Label()
        Me.Btn_HelpSNLT = New System.Windows.Forms.Button()
        Me.Btn_Test = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CB_Archive
        '
        Me.CB_Archive.AutoSize = True
        Me.CB_Archive.Checked = Global.WindowsApplication1.My.MySettings.Default.aSelect
        Me.CB_Archive.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "aSelect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CB_Archive.Location = New System.Drawing.Point(12, 12)
        Me.CB_Archive.Name = "CB_Archive"
        Me.CB_Archive.Size = New System.Drawing.Size(130, 17)
        Me.CB_Archive.TabIndex = 0
        Me.CB_Archive.Text = "Archive server(s):"
        '
        'TB_Archive
        '
        Me.TB_Archive.Text = Global.WindowsApplication1.My.MySettings.Default.Archive
        Me.TB_Archive.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.WindowsApplication1.My.MySettings.Default, "Archive", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TB_Archive.Location = New System.Drawing.Point(150, 10)
        Me.TB_Archive.Name = "TB_Archive"
        Me.TB_Archive.Size = New System.Drawing.Size(250, 20)
        Me.TB_Archive.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(410, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Port:"
        '
        'TB_APort
        '
        Me.TB_APort.Text = Global.WindowsApplication1.My.MySettings.Default.APort
        Me.TB_APort.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.WindowsApplication1.My.MySettings.Default, "APort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TB_APort.Location = New System.Drawing.Point(450, 10)
        Me.TB_APort.Name = "TB_APort"
        Me.TB_APort.Size = New System.Drawing.Size(60, 20)
        Me.TB_APort.TabIndex = 3
        '
        'Label_AP
        '
        Me.Label_AP.AutoSize = True
        Me.Label_AP.Location = New System.Drawing.Point(150, 41)
        Me.Label_AP.Name = "Label_AP"
        Me.Label_AP.Size = New System.Drawing.Size(48, 13)
        Me.Label_AP.TabIndex = 4
        Me.Label_AP.Text = "PING:"
        '
        'Lbl_AP
        '
        Me.Lbl_AP.AutoSize = False
        Me.Lbl_AP.Location = New System.Drawing.Point(200, 41)
        Me.Lbl_AP.Name = "Lbl_AP"
        Me.Lbl_AP.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_AP.TabIndex = 5
        '
        'Btn_HelpAP
        '
        Me.Btn_HelpAP.Location = New System.Drawing.Point(242, 36)
        Me.Btn_HelpAP.Name = "Btn_HelpAP"
        Me.Btn_HelpAP.Size = New System.Drawing.Size(25, 23)
        Me.Btn_HelpAP.TabIndex = 6
        Me.Btn_HelpAP.Enabled = False
        Me.Btn_HelpAP.Tag = "1"
        Me.Btn_HelpAP.Text = "?"
        Me.Btn_HelpAP.UseVisualStyleBackColor = True
        '
        'Label_AT
        '
        Me.Label_AT.AutoSize = True
        Me.Label_AT.Location = New System.Drawing.Point(270, 41)
        Me.Label_AT.Name = "Label_AT"
        Me.Label_AT.Size = New System.Drawing.Size(48, 13)
        Me.Label_AT.TabIndex = 7
        Me.Label_AT.Text = "TELNET:"
        '
        'Lbl_AT
        '
        Me.Lbl_AT.AutoSize = False
        Me.Lbl_AT.Location = New System.Drawing.Point(320, 41)
        Me.Lbl_AT.Name = "Lbl_AT"
        Me.Lbl_AT.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_AT.TabIndex = 8
        '
        'Btn_HelpAT
        '
        Me.Btn_HelpAT.Location = New System.Drawing.Point(362, 36)
        Me.Btn_HelpAT.Name = "Btn_HelpAT"
        Me.Btn_HelpAT.Size = New System.Drawing.Size(25, 23)
        Me.Btn_HelpAT.TabIndex = 9
        Me.Btn_HelpAT.Enabled = False
        Me.Btn_HelpAT.Tag = "2"
        Me.Btn_HelpAT.Text = "?"
        Me.Btn_HelpAT.UseVisualStyleBackColor = True
        '
        'CB_SQL
        '
        Me.CB_SQL.AutoSize = True
        Me.CB_SQL.Checked = Global.WindowsApplication1.My.MySettings.Default.SQLselect
        Me.CB_SQL.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "SQLselect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CB_SQL.Location = New System.Drawing.Point(12, 80)
        Me.CB_SQL.Name = "CB_SQL"
        Me.CB_SQL.Size = New System.Drawing.Size(130, 17)
        Me.CB_SQL.TabIndex = 10
        Me.CB_SQL.Text = "SQL server(s):"
        '
        'TB_SQL
        '
        Me.TB_SQL.Text = Global.WindowsApplication1.My.MySettings.Default.SQL
        Me.TB_SQL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.WindowsApplication1.My.MySettings.Default, "SQL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TB_SQL.Location = New System.Drawing.Point(150, 78)
        Me.TB_SQL.Name = "TB_SQL"
        Me.TB_SQL.Size = New System.Drawing.Size(250, 20)
        Me.TB_SQL.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(410, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Port:"
        '
        'TB_SQLport
        '
        Me.TB_SQLport.Text = Global.WindowsApplication1.My.MySettings.Default.SQLport
        Me.TB_SQLport.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.WindowsApplication1.My.MySettings.Default, "SQLport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TB_SQLport.Location = New System.Drawing.Point(450, 78)
        Me.TB_SQLport.Name = "TB_SQLport"
        Me.TB_SQLport.Size = New System.Drawing.Size(60, 20)
        Me.TB_SQLport.TabIndex = 13
        '
        'CB_DBsameArch
        '
        Me.CB_DBsameArch.AutoSize = True
        Me.CB_DBsameArch.Checked = Global.WindowsApplication1.My.MySettings.Default.DBsameArch
        Me.CB_DBsameArch.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "DBsameArch", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CB_DBsameArch.Location = New System.Drawing.Point(150, 104)
        Me.CB_DBsameArch.Name = "CB_DBsameArch"
        Me.CB_DBsameArch.Size = New System.Drawing.Size(150, 17)
        Me.CB_DBsameArch.TabIndex = 14
        Me.CB_DBsameArch.Text = "same as archive server"
        '
        'CB_ODBC
        '
        Me.CB_ODBC.AutoSize = True
        Me.CB_ODBC.Checked = Global.WindowsApplication1.My.MySettings.Default.ODBCselect
        Me.CB_ODBC.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "ODBCselect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CB_ODBC.Location = New System.Drawing.Point(150, 128)
        Me.CB_ODBC.Name = "CB_ODBC"
        Me.CB_ODBC.Size = New System.Drawing.Size(110, 17)
        Me.CB_ODBC.TabIndex = 15
        Me.CB_ODBC.Text = "ODBC login test"
        '
        'CB_Default
        '
        Me.CB_Default.AutoSize = True
        Me.CB_Default.Checked = Global.WindowsApplication1.My.MySettings.Default.DefaultSelect
        Me.CB_Default.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "DefaultSelect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CB_Default.Location = New System.Drawing.Point(280, 128)
        Me.CB_Default.Name = "CB_Default"
        Me.CB_Default.Size = New System.Drawing.Size(120, 17)
        Me.CB_Default.TabIndex = 16
        Me.CB_Default.Text = "default instance"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(150, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Instance (HOST\INSTANCE):"
        '
        'TB_Instance
        '
        Me.TB_Instance.Text = Global.WindowsApplication1.My.MySettings.Default.InstanceSelect
        Me.TB_Instance.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.WindowsApplication1.My.MySettings.Default, "InstanceSelect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TB_Instance.Location = New System.Drawing.Point(300, 152)
        Me.TB_Instance.Name = "TB_Instance"
        Me.TB_Instance.Size = New System.Drawing.Size(210, 20)
        Me.TB_Instance.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(150, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "User:"
        '
        'TB_SQLuser
        '
        Me.TB_SQLuser.Location = New System.Drawing.Point(190, 178)
        Me.TB_SQLuser.Name = "TB_SQLuser"
        Me.TB_SQLuser.Size = New System.Drawing.Size(100, 20)
        Me.TB_SQLuser.TabIndex = 20
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(300, 181)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Password:"
        '
        'TB_SQLpw
        '
        Me.TB_SQLpw.Location = New System.Drawing.Point(360, 178)
        Me.TB_SQLpw.Name = "TB_SQLpw"
        Me.TB_SQLpw.Size = New System.Drawing.Size(150, 20)
        Me.TB_SQLpw.TabIndex = 22
        Me.TB_SQLpw.UseSystemPasswordChar = True
        '
        'Label_SQLP
        '
        Me.Label_SQLP.AutoSize = True
        Me.Label_SQLP.Location = New System.Drawing.Point(150, 209)
        Me.Label_SQLP.Name = "Label_SQLP"
        Me.Label_SQLP.Size = New System.Drawing.Size(48, 13)
        Me.Label_SQLP.TabIndex = 23
        Me.Label_SQLP.Text = "PING:"
        '
        'Lbl_SQLP
        '
        Me.Lbl_SQLP.AutoSize = False
        Me.Lbl_SQLP.Location = New System.Drawing.Point(200, 209)
        Me.Lbl_SQLP.Name = "Lbl_SQLP"
        Me.Lbl_SQLP.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_SQLP.TabIndex = 24
        '
        'Btn_HelpSQLP
        '
        Me.Btn_HelpSQLP.Location = New System.Drawing.Point(242, 204)
        Me.Btn_HelpSQLP.Name = "Btn_HelpSQLP"
        Me.Btn_HelpSQLP.Size = New System.Drawing.Size(25, 23)
        Me.Btn_HelpSQLP.TabIndex = 25
        Me.Btn_HelpSQLP.Enabled = False
        Me.Btn_HelpSQLP.Tag = "3"
        Me.Btn_HelpSQLP.Text = "?"
        Me.Btn_HelpSQLP.UseVisualStyleBackColor = True
        '
        'Label_SQLT
        '
        Me.Label_SQLT.AutoSize = True
        Me.Label_SQLT.Location = New System.Drawing.Point(270, 209)
        Me.Label_SQLT.Name = "Label_SQLT"
        Me.Label_SQLT.Size = New System.Drawing.Size(48, 13)
        Me.Label_SQLT.TabIndex = 26
        Me.Label_SQLT.Text = "TELNET:"
        '
        'Lbl_SQLT
        '
        Me.Lbl_SQLT.AutoSize = False
        Me.Lbl_SQLT.Location = New System.Drawing.Point(320, 209)
        Me.Lbl_SQLT.Name = "Lbl_SQLT"
        Me.Lbl_SQLT.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_SQLT.TabIndex = 27
        '
        'Btn_HelpSQLT
        '
        Me.Btn_HelpSQLT.Location = New System.Drawing.Point(362, 204)
        Me.Btn_HelpSQLT.Name = "Btn_HelpSQLT"
        Me.Btn_HelpSQLT.Size = New System.Drawing.Size(25, 23)
        Me.Btn_HelpSQLT.TabIndex = 28
        Me.Btn_HelpSQLT.Enabled = False
        Me.Btn_HelpSQLT.Tag = "4"
        Me.Btn_HelpSQLT.Text = "?"
        Me.Btn_HelpSQLT.UseVisualStyleBackColor = True
        '
        'Label_ODBC
        '
        Me.Label_ODBC.AutoSize = True
        Me.Label_ODBC.Location = New System.Drawing.Point(390, 209)
        Me.Label_ODBC.Name = "Label_ODBC"
        Me.Label_ODBC.Size = New System.Drawing.Size(48, 13)
        Me.Label_ODBC.TabIndex = 29
        Me.Label_ODBC.Text = "ODBC:"
        '
        'Lbl_ODBC
        '
        Me.Lbl_ODBC.AutoSize = False
        Me.Lbl_ODBC.Location = New System.Drawing.Point(440, 209)
        Me.Lbl_ODBC.Name = "Lbl_ODBC"
        Me.Lbl_ODBC.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_ODBC.TabIndex = 30
        '
        'Btn_HelpODBC
        '
        Me.Btn_HelpODBC.Location = New System.Drawing.Point(482, 204)
        Me.Btn_HelpODBC.Name = "Btn_HelpODBC"
        Me.Btn_HelpODBC.Size = New System.Drawing.Size(25, 23)
        Me.Btn_HelpODBC.TabIndex = 31
        Me.Btn_HelpODBC.Enabled = False
        Me.Btn_HelpODBC.Tag = "5"
        Me.Btn_HelpODBC.Text = "?"
        Me.Btn_HelpODBC.UseVisualStyleBackColor = True
        '
        'CB_SNL
        '
        Me.CB_SNL.AutoSize = True
        Me.CB_SNL.Checked = Global.WindowsApplication1.My.MySettings.Default.SNLselect
        Me.CB_SNL.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "SNLselect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CB_SNL.Location = New System.Drawing.Point(12, 250)
        Me.CB_SNL.Name = "CB_SNL"
        Me.CB_SNL.Size = New System.Drawing.Size(130, 17)
        Me.CB_SNL.TabIndex = 32
        Me.CB_SNL.Text = "SNL server:"
        '
        'TB_SNL
        '
        Me.TB_SNL.Text = Global.WindowsApplication1.My.MySettings.Default.SNL
        Me.TB_SNL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.WindowsApplication1.My.MySettings.Default, "SNL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TB_SNL.Location = New System.Drawing.Point(150, 248)
        Me.TB_SNL.Name = "TB_SNL"
        Me.TB_SNL.Size = New System.Drawing.Size(250, 20)
        Me.TB_SNL.TabIndex = 33
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(410, 251)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Port:"
        '
        'TB_SNLport
        '
        Me.TB_SNLport.Text = Global.WindowsApplication1.My.MySettings.Default.SNLport
        Me.TB_SNLport.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.WindowsApplication1.My.MySettings.Default, "SNLport", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TB_SNLport.Location = New System.Drawing.Point(450, 248)
        Me.TB_SNLport.Name = "TB_SNLport"
        Me.TB_SNLport.Size = New System.Drawing.Size(60, 20)
        Me.TB_SNLport.TabIndex = 35
        '
        'CB_SNLsameArch
        '
        Me.CB_SNLsameArch.AutoSize = True
        Me.CB_SNLsameArch.Checked = Global.WindowsApplication1.My.MySettings.Default.SNLsameArch
        Me.CB_SNLsameArch.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "SNLsameArch", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CB_SNLsameArch.Location = New System.Drawing.Point(150, 274)
        Me.CB_SNLsameArch.Name = "CB_SNLsameArch"
        Me.CB_SNLsameArch.Size = New System.Drawing.Size(150, 17)
        Me.CB_SNLsameArch.TabIndex = 36
        Me.CB_SNLsameArch.Text = "same as archive server"
        '
        'CB_DynDaemon
        '
        Me.CB_DynDaemon.AutoSize = True
        Me.CB_DynDaemon.Checked = Global.WindowsApplication1.My.MySettings.Default.DynDaemon
        Me.CB_DynDaemon.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Global.WindowsApplication1.My.MySettings.Default, "DynDaemon", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CB_DynDaemon.Location = New System.Drawing.Point(150, 298)
        Me.CB_DynDaemon.Name = "CB_DynDaemon"
        Me.CB_DynDaemon.Size = New System.Drawing.Size(150, 17)
        Me.CB_DynDaemon.TabIndex = 37
        Me.CB_DynDaemon.Text = "dynamic daemon port"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(370, 301)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Daemon port:"
        '
        'TB_SNLhelpPort
        '
        Me.TB_SNLhelpPort.Text = Global.WindowsApplication1.My.MySettings.Default.SNLhelpPort
        Me.TB_SNLhelpPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.WindowsApplication1.My.MySettings.Default, "SNLhelpPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TB_SNLhelpPort.Location = New System.Drawing.Point(450, 298)
        Me.TB_SNLhelpPort.Name = "TB_SNLhelpPort"
        Me.TB_SNLhelpPort.Size = New System.Drawing.Size(60, 20)
        Me.TB_SNLhelpPort.TabIndex = 39
        '
        'Label_SNLP
        '
        Me.Label_SNLP.AutoSize = True
        Me.Label_SNLP.Location = New System.Drawing.Point(150, 329)
        Me.Label_SNLP.Name = "Label_SNLP"
        Me.Label_SNLP.Size = New System.Drawing.Size(48, 13)
        Me.Label_SNLP.TabIndex = 40
        Me.Label_SNLP.Text = "PING:"
        '
        'Lbl_SNLP
        '
        Me.Lbl_SNLP.AutoSize = False
        Me.Lbl_SNLP.Location = New System.Drawing.Point(200, 329)
        Me.Lbl_SNLP.Name = "Lbl_SNLP"
        Me.Lbl_SNLP.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_SNLP.TabIndex = 41
        '
        'Btn_HelpSNLP
        '
        Me.Btn_HelpSNLP.Location = New System.Drawing.Point(242, 324)
        Me.Btn_HelpSNLP.Name = "Btn_HelpSNLP"
        Me.Btn_HelpSNLP.Size = New System.Drawing.Size(25, 23)
        Me.Btn_HelpSNLP.TabIndex = 42
        Me.Btn_HelpSNLP.Enabled = False
        Me.Btn_HelpSNLP.Tag = "6"
        Me.Btn_HelpSNLP.Text = "?"
        Me.Btn_HelpSNLP.UseVisualStyleBackColor = True
        '
        'Label_SNLT
        '
        Me.Label_SNLT.AutoSize = True
        Me.Label_SNLT.Location = New System.Drawing.Point(270, 329)
        Me.Label_SNLT.Name = "Label_SNLT"
        Me.Label_SNLT.Size = New System.Drawing.Size(48, 13)
        Me.Label_SNLT.TabIndex = 43
        Me.Label_SNLT.Text = "TELNET:"
        '
        'Lbl_SNLT
        '
        Me.Lbl_SNLT.AutoSize = False
        Me.Lbl_SNLT.Location = New System.Drawing.Point(320, 329)
        Me.Lbl_SNLT.Name = "Lbl_SNLT"
        Me.Lbl_SNLT.Size = New System.Drawing.Size(40, 13)
        Me.Lbl_SNLT.TabIndex = 44
        '
        'Btn_HelpSNLT
        '
        Me.Btn_HelpSNLT.Location = New System.Drawing.Point(362, 324)
        Me.Btn_HelpSNLT.Name = "Btn_HelpSNLT"
        Me.Btn_HelpSNLT.Size = New System.Drawing.Size(25, 23)
        Me.Btn_HelpSNLT.TabIndex = 45
        Me.Btn_HelpSNLT.Enabled = False
        Me.Btn_HelpSNLT.Tag = "7"
        Me.Btn_HelpSNLT.Text = "?"
        Me.Btn_HelpSNLT.UseVisualStyleBackColor = True
        '
        'Btn_Test
        '
        Me.Btn_Test.Location = New System.Drawing.Point(435, 362)
        Me.Btn_Test.Name = "Btn_Test"
        Me.Btn_Test.Size = New System.Drawing.Size(75, 26)
        Me.Btn_Test.TabIndex = 46
        Me.Btn_Test.Text = "Test"
        Me.Btn_Test.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 400)
        Me.Controls.Add(Me.Btn_Test)
        Me.Controls.Add(Me.Btn_HelpSNLT)
        Me.Controls.Add(Me.Lbl_SNLT)
        Me.Controls.Add(Me.Label_SNLT)
        Me.Controls.Add(Me.Btn_HelpSNLP)
        Me.Controls.Add(Me.Lbl_SNLP)
        Me.Controls.Add(Me.Label_SNLP)
        Me.Controls.Add(Me.TB_SNLhelpPort)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_DynDaemon)
        Me.Controls.Add(Me.CB_SNLsameArch)
        Me.Controls.Add(Me.TB_SNLport)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TB_SNL)
        Me.Controls.Add(Me.CB_SNL)
        Me.Controls.Add(Me.Btn_HelpODBC)
        Me.Controls.Add(Me.Lbl_ODBC)
        Me.Controls.Add(Me.Label_ODBC)
        Me.Controls.Add(Me.Btn_HelpSQLT)
        Me.Controls.Add(Me.Lbl_SQLT)
        Me.Controls.Add(Me.Label_SQLT)
        Me.Controls.Add(Me.Btn_HelpSQLP)
        Me.Controls.Add(Me.Lbl_SQLP)
        Me.Controls.Add(Me.Label_SQLP)
        Me.Controls.Add(Me.TB_SQLpw)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TB_SQLuser)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TB_Instance)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB_Default)
        Me.Controls.Add(Me.CB_ODBC)
        Me.Controls.Add(Me.CB_DBsameArch)
        Me.Controls.Add(Me.TB_SQLport)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TB_SQL)
        Me.Controls.Add(Me.CB_SQL)
        Me.Controls.Add(Me.Btn_HelpAT)
        Me.Controls.Add(Me.Lbl_AT)
        Me.Controls.Add(Me.Label_AT)
        Me.Controls.Add(Me.Btn_HelpAP)
        Me.Controls.Add(Me.Lbl_AP)
        Me.Controls.Add(Me.Label_AP)
        Me.Controls.Add(Me.TB_APort)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TB_Archive)
        Me.Controls.Add(Me.CB_Archive)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Vault connectivity check"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CB_Archive As CheckBox
    Friend WithEvents TB_Archive As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TB_APort As TextBox
    Friend WithEvents Label_AP As Label
    Friend WithEvents Lbl_AP As Label
    Friend WithEvents Btn_HelpAP As Button
    Friend WithEvents Label_AT As Label
    Friend WithEvents Lbl_AT As Label
    Friend WithEvents Btn_HelpAT As Button
    Friend WithEvents CB_SQL As CheckBox
    Friend WithEvents TB_SQL As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TB_SQLport As TextBox
    Friend WithEvents CB_DBsameArch As CheckBox
    Friend WithEvents CB_ODBC As CheckBox
    Friend WithEvents CB_Default As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TB_Instance As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TB_SQLuser As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TB_SQLpw As TextBox
    Friend WithEvents Label_SQLP As Label
    Friend WithEvents Lbl_SQLP As Label
    Friend WithEvents Btn_HelpSQLP As Button
    Friend WithEvents Label_SQLT As Label
    Friend WithEvents Lbl_SQLT As Label
    Friend WithEvents Btn_HelpSQLT As Button
    Friend WithEvents Label_ODBC As Label
    Friend WithEvents Lbl_ODBC As Label
    Friend WithEvents Btn_HelpODBC As Button
    Friend WithEvents CB_SNL As CheckBox
    Friend WithEvents TB_SNL As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TB_SNLport As TextBox
    Friend WithEvents CB_SNLsameArch As CheckBox
    Friend WithEvents CB_DynDaemon As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TB_SNLhelpPort As TextBox
    Friend WithEvents Label_SNLP As Label
    Friend WithEvents Lbl_SNLP As Label
    Friend WithEvents Btn_HelpSNLP As Button
    Friend WithEvents Label_SNLT As Label
    Friend WithEvents Lbl_SNLT As Label
    Friend WithEvents Btn_HelpSNLT As Button
    Friend WithEvents Btn_Test As Button
End Class
