''' <summary>
''' The checks, the advice and the input dialog, through Form1 as the user drives them, then the branches they rest on.
''' </summary>
Public Class CheckTool

    ''' <summary>
    ''' Reloading first drops whatever earlier tests left in the shared settings object, so the four
    ''' port boxes must come up with these values straight from the settings.
    ''' </summary>
    <Fact>
    Sub Start_FillsTheFieldsFromMySettingsAndKeepsThemOnExit()
        Dim Settings = WindowsApplication1.My.MySettings.Default
        Settings.Reload()
        Dim Form = NewForm1()
        Assert.Equal({"3030", "1433", "25734", "25735"}, {Form.TB_APort.Text, Form.TB_SQLport.Text, Form.TB_SNLport.Text, Form.TB_SNLhelpPort.Text})

        Form.TB_Archive.Text = "typed"
        Form.CB_DynDaemon.Checked = True
        Form.Close()
        ' MySettings' own SettingsSaving handler is wired when the object is built, so it still
        ' runs before this one and sets every value again; this later handler then cancels, so
        ' nothing reaches disk but the serialized values can be read below.
        Dim NotWritten As System.Configuration.SettingsSavingEventHandler = Sub(sender, e) e.Cancel = True
        AddHandler Settings.SettingsSaving, NotWritten
        Settings.Save()
        ' Removed again so that later saves, including the one on exit, are not cancelled.
        RemoveHandler Settings.SettingsSaving, NotWritten
        Dim Saved = Settings.PropertyValues
        ' "True" is the ticked daemon box, and the untouched ports must keep their values rather
        ' than come back empty.
        Assert.Equal({"typed", "True", "3030", "1433", "25734", "25735"},
                     {Saved("Archive").SerializedValue, Saved("DynDaemon").SerializedValue, Saved("APort").SerializedValue,
                      Saved("SQLport").SerializedValue, Saved("SNLport").SerializedValue, Saved("SNLhelpPort").SerializedValue})
        ' Form1 never calls Save itself, so the fields are kept only because the settings are
        ' saved on exit.
        Assert.True(WindowsApplication1.My.MyProject.Application.SaveMySettingsOnExit)
    End Sub

    <Fact>
    Sub ArchiveChecks_ListTheServersThatFail()
        ' The list splits into "localhost", "" and Unknown; Names drops the empty part, localhost
        ' passes both checks and Unknown fails both, so each list is exactly Unknown followed by
        ' ", ".
        Dim Form = NewForm1(), Listener = Listen()
        Form.CB_Archive.Checked = True
        Form.TB_Archive.Text = "localhost, ," & Unknown
        Form.TB_APort.Text = PortOf(Listener)
        Form.Btn_Test.PerformClick()
        Assert.Equal({Unknown & ", ", Unknown & ", "}, {Form.AServsFailed_P, Form.AServsFailed_T})
        Assert.Equal({"Failed", "Failed"}, {Form.Lbl_AP.Text, Form.Lbl_AT.Text})
        Assert.True(Form.Btn_HelpAP.Enabled)

        ' A second run with only localhost shows the lists are emptied at the start of each run
        ' rather than appended to.
        Form.TB_Archive.Text = "localhost"
        Form.Btn_Test.PerformClick()
        ' The listener stays open until after the click, because the TELNET check must find it
        ' listening.
        Listener.Stop()
        Assert.Equal({"", ""}, {Form.AServsFailed_P, Form.AServsFailed_T})
        Assert.Equal({"OK", "OK"}, {Form.Lbl_AP.Text, Form.Lbl_AT.Text})
        Assert.False(Form.Btn_HelpAP.Enabled)
    End Sub

    <Fact>
    Sub SqlChecks_ListTheServersThatFail()
        ' PING to localhost passes while nothing listens on the port, and the ODBC label stays
        ' empty because that box is unticked.
        Dim Form = NewForm1()
        Form.CB_SQL.Checked = True
        Form.TB_SQL.Text = "localhost"
        Form.TB_SQLport.Text = ClosedPort()
        Form.Btn_Test.PerformClick()
        Assert.Equal({"", "localhost, "}, {Form.SQLServsFailed_P, Form.SQLServsFailed_T})
        Assert.Equal({"OK", "Failed", ""}, {Form.Lbl_SQLP.Text, Form.Lbl_SQLT.Text, Form.Lbl_ODBC.Text})
        Assert.True(Form.Btn_HelpSQLT.Enabled)
    End Sub

    ''' <summary>Needs the SQL Server stand-in: stubs/start-sql.sh running, ODBCSYSINI naming stubs/.</summary>
    <Fact>
    Sub OdbcLogin_PassesForTheRightLoginAndNamesTheServersThatFail()
        ' With Default ticked, each name in the SQL list gets its own login, using the user and
        ' password boxes.
        Dim Form = NewForm1()
        Form.CB_SQL.Checked = True
        Form.TB_SQL.Text = "localhost"
        Form.CB_ODBC.Checked = True
        Form.CB_Default.Checked = True
        Form.TB_SQLuser.Text = "vaultcheck"
        Form.TB_SQLpw.Text = "vaultcheck"
        Form.Btn_Test.PerformClick()
        Assert.Equal({"OK", ""}, {Form.Lbl_ODBC.Text, Form.SQLServsFailed_ODBC})

        Form.TB_SQLpw.Text = "wrong"
        Form.Btn_Test.PerformClick()
        Assert.Equal({"Failed", "localhost, "}, {Form.Lbl_ODBC.Text, Form.SQLServsFailed_ODBC})
        Form.Btn_HelpODBC.PerformClick()
        Assert.StartsWith("The system has failed to establish an ODBC connection to the SQL server: localhost. ",
                          WindowsApplication1.My.MyProject.Forms.Form2.RTB_AS1.Text)

        ' Default unticked means a single login to the instance text. The expected value has no
        ' other server in it because that branch assigns the list instead of appending to it.
        Form.TB_SQLpw.Text = "vaultcheck"
        Form.CB_Default.Checked = False
        Form.TB_Instance.Text = "localhost\SQLEXPRESS"
        Form.Btn_Test.PerformClick()
        Assert.Equal("localhost\SQLEXPRESS, ", Form.SQLServsFailed_ODBC)
    End Sub

    <Fact>
    Sub SnlChecks_TryTheDaemonPortUnlessItIsDynamic()
        ' The daemon port is closed and Dynamic is unticked, so TELNET must fail on the second
        ' port even though the first one answers.
        Dim Form = NewForm1(), Listener = Listen()
        Form.CB_SNL.Checked = True
        Form.TB_SNL.Text = "localhost"
        Form.TB_SNLport.Text = PortOf(Listener)
        Form.TB_SNLhelpPort.Text = ClosedPort()
        Form.CB_DynDaemon.Checked = False
        Form.Btn_Test.PerformClick()
        Assert.Equal({"OK", "Failed"}, {Form.Lbl_SNLP.Text, Form.Lbl_SNLT.Text})

        Form.CB_DynDaemon.Checked = True
        Form.Btn_Test.PerformClick()
        Listener.Stop()
        Assert.Equal({"OK", "OK"}, {Form.Lbl_SNLP.Text, Form.Lbl_SNLT.Text})

        ' The listener is already stopped, but an unknown name fails both checks anyway, because
        ' PING and TELNET return False when the name does not resolve.
        Form.TB_SNL.Text = Unknown
        Form.Btn_Test.PerformClick()
        Assert.Equal({"Failed", "Failed"}, {Form.Lbl_SNLP.Text, Form.Lbl_SNLT.Text})
    End Sub

    <Fact>
    Sub Advice_NamesTheFailedServersOfTheCheckAsked()
        ' Both archive checks fail, which enables both help buttons; their Tags carry 1 and 2 into
        ' Msgnumber.
        Dim Form = NewForm1()
        Form.CB_Archive.Checked = True
        Form.TB_Archive.Text = Unknown
        Form.TB_APort.Text = ClosedPort()
        Form.Btn_Test.PerformClick()

        Form.Btn_HelpAP.PerformClick()
        Dim Advice = WindowsApplication1.My.MyProject.Forms.Form2
        Assert.Equal(1, Form.Msgnumber)
        Assert.True(Advice.Visible)
        Assert.StartsWith("PING has failed for the archive server(s): " & Unknown & ". ", Advice.RTB_AS1.Text)

        Form.Btn_HelpAT.PerformClick()
        Assert.Equal(2, Form.Msgnumber)
        Assert.StartsWith("TELNET has failed to communicate with the TCP port on the archive server(s): " & Unknown & ". ", Advice.RTB_AS1.Text)

        Advice.Btn_Close.PerformClick()
        Assert.False(Advice.Visible)
    End Sub

    <Fact>
    Sub BadInput_IsCorrectedThroughForm3AndTheRunGoesOn()
        ' "30x30" matches the NoNumber pattern, so InputOK opens Form3. The timer answers it while
        ' ShowDialog is waiting: the first click keeps the bad text and leaves the dialog open,
        ' and the second click supplies the listening port.
        Dim Form = NewForm1(), Listener = Listen(), Port = PortOf(Listener)
        Form.CB_Archive.Checked = True
        Form.TB_Archive.Text = "localhost"
        Form.TB_APort.Text = "30x30"
        Dim Shown = "", Refused = False
        WhenForm3Opens(Sub(Dialog)
                           Shown = Dialog.Label1.Text & "|" & Dialog.TextBox1.Text
                           Dialog.Button1.PerformClick()
                           Refused = Dialog.Visible
                           Dialog.TextBox1.Text = Port
                           Dialog.Button1.PerformClick()
                       End Sub)
        Form.Btn_Test.PerformClick()
        Listener.Stop()
        Assert.Equal("The archive server port must be a number.|30x30", Shown)
        Assert.True(Refused)
        Assert.Equal(Port, Form.TB_APort.Text)
        Assert.Equal("OK", Form.Lbl_AT.Text)
    End Sub

    <Fact>
    Sub BadInput_Form3ClosedWithBadTextStopsTheRun()
        ' " , " matches NoName. Once Form3 closes, the box must keep its text and no result may be
        ' shown, so the run stopped at this check.
        Dim Form = NewForm1()
        Form.CB_SQL.Checked = True
        Form.TB_SQL.Text = " , "
        WhenForm3Opens(Sub(Dialog) Dialog.Close())
        Form.Btn_Test.PerformClick()
        Assert.Equal({"", ""}, {Form.Lbl_SQLP.Text, Form.Lbl_SQLT.Text})
        Assert.Equal(" , ", Form.TB_SQL.Text)
    End Sub

    <Fact>
    Sub Sections_UntickedRunNothingAndSameAsArchiveTakesTheArchiveList()
        ' The lists are copied before any section is checked, so ticking the copy boxes overwrites
        ' TB_SQL and TB_SNL even though their sections are unticked and nothing runs for them.
        Dim Form = NewForm1()
        Form.CB_Archive.Checked = True
        Form.TB_Archive.Text = "localhost"
        Form.TB_APort.Text = ClosedPort()
        Form.TB_SQL.Text = Unknown
        Form.CB_DBsameArch.Checked = True
        Form.CB_SNLsameArch.Checked = True
        Form.Btn_Test.PerformClick()
        Assert.Equal({"localhost", "localhost"}, {Form.TB_SQL.Text, Form.TB_SNL.Text})
        Assert.Equal({"", "", "", "", ""}, {Form.Lbl_SQLP.Text, Form.Lbl_SQLT.Text, Form.Lbl_ODBC.Text, Form.Lbl_SNLP.Text, Form.Lbl_SNLT.Text})
        Assert.Equal({"", ""}, {Form.SQLServsFailed_P, Form.SQLServsFailed_T})
    End Sub

End Class
