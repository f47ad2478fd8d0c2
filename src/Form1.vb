Imports System.Data.Odbc
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

''' <summary>
''' The main window. Tests whether this machine reaches the archive, SQL and SNL servers, shows a
''' result for each check and opens Form2's advice for a failed one. The fields are bound to
''' My.Settings, so what the user types comes back at the next start.
''' </summary>
Public Class Form1

    ''' <summary>The advice Form2 shows: 1 archive PING, 2 archive TELNET, 3 SQL PING, 4 SQL TELNET, 5 ODBC, 6 SNL PING, 7 SNL TELNET.</summary>
    Public Msgnumber As Integer
    ''' <summary>The servers that failed a check, each followed by ", ".</summary>
    Public AServsFailed_P, AServsFailed_T, SQLServsFailed_P, SQLServsFailed_T, SQLServsFailed_ODBC As String
    ''' <summary>Handed to and from Form3: the bad text, what is wrong with it, and the pattern it must not match.</summary>
    Public ExInput, Note, IllegalChar As String

    Const NoName = "^[\s,]*$"
    Const NoNumber = "\D|^$"

    ''' <summary>
    ''' Copies the archive list where asked, has each field of a ticked section corrected through
    ''' Form3, then runs the checks of the ticked sections and shows their results.
    ''' </summary>
    Private Sub Btn_Test_Click(sender As Object, e As EventArgs) Handles Btn_Test.Click
        If CB_DBsameArch.Checked Then TB_SQL.Text = TB_Archive.Text
        If CB_SNLsameArch.Checked Then TB_SNL.Text = TB_Archive.Text

        If CB_Archive.Checked AndAlso Not (InputOK(TB_Archive, "Please enter at least one archive server name.", NoName) AndAlso
                                           InputOK(TB_APort, "The archive server port must be a number.", NoNumber)) Then Exit Sub
        If CB_SQL.Checked AndAlso Not (InputOK(TB_SQL, "Please enter at least one SQL server name.", NoName) AndAlso
                                       InputOK(TB_SQLport, "The SQL server port must be a number.", NoNumber) AndAlso
                                       (Not CB_ODBC.Checked OrElse CB_Default.Checked OrElse
                                        InputOK(TB_Instance, "Please enter the full SQL server address (HOST\INSTANCE).", "^\s*$"))) Then Exit Sub
        If CB_SNL.Checked AndAlso Not (InputOK(TB_SNL, "Please enter the SNL server name.", NoName) AndAlso
                                       InputOK(TB_SNLport, "The SNL server port must be a number.", NoNumber) AndAlso
                                       (CB_DynDaemon.Checked OrElse InputOK(TB_SNLhelpPort, "The daemon port must be a number.", NoNumber))) Then Exit Sub

        AServsFailed_P = "" : AServsFailed_T = "" : SQLServsFailed_P = "" : SQLServsFailed_T = "" : SQLServsFailed_ODBC = ""
        For Each Result In {Lbl_AP, Lbl_AT, Lbl_SQLP, Lbl_SQLT, Lbl_ODBC, Lbl_SNLP, Lbl_SNLT}
            Result.Text = ""
        Next
        For Each Help In {Btn_HelpAP, Btn_HelpAT, Btn_HelpSQLP, Btn_HelpSQLT, Btn_HelpODBC, Btn_HelpSNLP, Btn_HelpSNLT}
            Help.Enabled = False
        Next

        If CB_Archive.Checked Then
            For Each Server In Names(TB_Archive.Text)
                If Not Ping(Server) Then AServsFailed_P &= Server & ", "
                If Not Telnet(Server, TB_APort.Text) Then AServsFailed_T &= Server & ", "
            Next
            ShowResult(Lbl_AP, Btn_HelpAP, AServsFailed_P = "")
            ShowResult(Lbl_AT, Btn_HelpAT, AServsFailed_T = "")
        End If
        If CB_SQL.Checked Then
            For Each Server In Names(TB_SQL.Text)
                If Not Ping(Server) Then SQLServsFailed_P &= Server & ", "
                If Not Telnet(Server, TB_SQLport.Text) Then SQLServsFailed_T &= Server & ", "
                If CB_ODBC.Checked AndAlso CB_Default.Checked AndAlso Not OdbcLogin(Server) Then SQLServsFailed_ODBC &= Server & ", "
            Next
            If CB_ODBC.Checked AndAlso Not CB_Default.Checked AndAlso Not OdbcLogin(TB_Instance.Text.Trim) Then SQLServsFailed_ODBC = TB_Instance.Text.Trim & ", "
            ShowResult(Lbl_SQLP, Btn_HelpSQLP, SQLServsFailed_P = "")
            ShowResult(Lbl_SQLT, Btn_HelpSQLT, SQLServsFailed_T = "")
            If CB_ODBC.Checked Then ShowResult(Lbl_ODBC, Btn_HelpODBC, SQLServsFailed_ODBC = "")
        End If
        If CB_SNL.Checked Then
            Dim Server = TB_SNL.Text.Trim
            ShowResult(Lbl_SNLP, Btn_HelpSNLP, Ping(Server))
            ShowResult(Lbl_SNLT, Btn_HelpSNLT, Telnet(Server, TB_SNLport.Text) AndAlso (CB_DynDaemon.Checked OrElse Telnet(Server, TB_SNLhelpPort.Text)))
        End If
    End Sub

    ''' <summary>
    ''' Shows Form2's advice for the failed check whose number the help button's Tag holds.
    ''' </summary>
    Private Sub Btn_Help_Click(sender As Object, e As EventArgs) Handles Btn_HelpAP.Click, Btn_HelpAT.Click, Btn_HelpSQLP.Click,
            Btn_HelpSQLT.Click, Btn_HelpODBC.Click, Btn_HelpSNLP.Click, Btn_HelpSNLT.Click
        Msgnumber = CInt(sender.Tag)
        Form2.FillForm2()
        Form2.Show()
    End Sub

    ''' <summary>
    ''' While the text of Box matches Pattern, asks for a correction in Form3 and puts it back in
    ''' Box. False when Form3 is closed with bad text, which stops the run.
    ''' </summary>
    Private Function InputOK(Box As TextBox, Problem As String, Pattern As String) As Boolean
        Do While Regex.IsMatch(Box.Text, Pattern)
            ExInput = Box.Text
            Note = Problem
            IllegalChar = Pattern
            Using Dialog As New Form3
                Dialog.ShowDialog(Me)
            End Using
            If ExInput = "" Then Return False
            Box.Text = ExInput
        Loop
        Return True
    End Function

    ''' <summary>The names of a comma separated list, trimmed, without empty parts.</summary>
    Private Function Names(List As String) As String()
        Return List.Split(","c).Select(Function(Name) Name.Trim).Where(Function(Name) Name <> "").ToArray
    End Function

    ''' <summary>False when Host does not answer a PING or its name does not resolve.</summary>
    Private Function Ping(Host As String) As Boolean
        Try
            Return My.Computer.Network.Ping(Host, 1000)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>True when a TCP connection to Port on Host opens within two seconds.</summary>
    Private Function Telnet(Host As String, Port As String) As Boolean
        Try
            Using Client As New TcpClient
                Return Client.ConnectAsync(Host, CInt(Port)).Wait(2000)
            End Using
        Catch
            Return False
        End Try
    End Function

    ''' <summary>True when an ODBC login to Server with the user and password typed succeeds.</summary>
    Private Function OdbcLogin(Server As String) As Boolean
        Try
            Using Connection As New OdbcConnection("Driver={SQL Server};Server=" & Server & ";Uid=" & TB_SQLuser.Text & ";Pwd=" & TB_SQLpw.Text & ";")
                Connection.Open()
                Connection.Close()
            End Using
            Return True
        Catch
            Return False
        End Try
    End Function

    Private Sub ShowResult(Result As Label, Help As Button, Passed As Boolean)
        Result.Text = If(Passed, "OK", "Failed")
        Help.Enabled = Not Passed
    End Sub

End Class
