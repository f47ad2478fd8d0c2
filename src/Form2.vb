''' <summary>
''' Shows why one network or database check failed and what to try next. The form keeps no state of
''' its own. FillForm2 reads a message code and failed-server values from the shared default Form1
''' instance, picks the matching pair of texts, and writes the summary into RTB_AS1 and the tips
''' into RTB_AS2. Form1's fields must therefore be set before FillForm2 runs, and calling it again
''' with a new code replaces both boxes. Btn_Close only closes the window.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Closes the window without writing anything back to Form1; the text shown is always rebuilt
    ''' from Form1 state when FillForm2 runs.
    ''' </summary>
    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the two texts from Form1.Msgnumber and other shared Form1 values, then pushes them
    ''' into the rich text boxes. Codes 1 to 5 name a list of failed servers kept on Form1, while
    ''' codes 6 and 7 name the single server typed in Form1.TB_SNL. Any code outside 1 to 7 matches
    ''' no case, so both strings stay empty and both boxes are cleared.
    ''' </summary>
    Public Sub FillForm2()


        ' Both strings start empty, so an unmatched code writes blank text instead of leaving an
        ' earlier message on screen.
        Dim t1 As String = ""
        Dim t2 As String = ""
        ' Each code pairs a test (PING, TELNET port probe or ODBC connection) with a server role:
        ' 1 and 2 are the archive server, 3 to 5 the SQL server, and 6 and 7 the SNL server, as
        ' the case comments show.
        Select Case Form1.Msgnumber
            Case 1  'PING Archive server
                ' The failed list is trimmed of spaces first and then of commas, so a list built
                ' with trailing separators reads cleanly. For example, "srvA, srvB, " becomes
                ' "srvA, srvB," and then "srvA, srvB". A leading comma followed by a space keeps
                ' that space, because the space trim has already run: ", srvA" ends as " srvA".
                t1 = "PING has failed for the archive server(s): " & Form1.AServsFailed_P.Trim(" ").Trim(",") & ". " &
                     "The system where you are running the tool cannot reach the address for one or more of the specified archive servers."
                ' A blank line (two vbNewLine) follows each bullet, so every tip stands as its own
                ' paragraph in RTB_AS2; only the numbered sub-steps in case 7 use single line
                ' breaks.
                t2 = "Troubleshooting tips:" & vbNewLine & vbNewLine &
                     "   - Make sure that the specified server is accessible over the network and that the server is not blocked by " &
                     "security software (firewall)." & vbNewLine & vbNewLine &
                     "   - Make sure that you have entered the correct server address." & vbNewLine & vbNewLine &
                     "   - note that SWPDM primarily communicates using the server hostname. Unless SWPDM is configured for IP/FQDN " &
                     "only communication you must make sure that the hostname can be resolved. If the DNS cannot resolve the server hostname," &
                     " PING test will fail. Consider using a local HOSTS file to resolve the name, see installation guide chapter 'Configuring" &
                     " the Hosts File to Resolve the Server Name' or KB solution S-037242."
            ' The archive port-probe failure reads AServsFailed_T, a separate field from the PING
            ' list used by case 1, so each message names only the servers that failed that
            ' particular test.
            Case 2  'Telnet Archive server
                t1 = "TELNET has failed to communicate with the TCP port on the archive server(s): " & Form1.AServsFailed_T.Trim(" ").Trim(",") &
                     ". " & "The system where you are running the tool cannot reach the port of the specified server."
                t2 = "Troubleshooting tips:" & vbNewLine & vbNewLine &
                     "   - Make sure that you have entered a valid port number. The default port for the archive server is 3030." &
                     vbNewLine & vbNewLine &
                     "   - Make sure that the archive server service is started on the server. If the service fails to start, make sure " &
                     "the login account for the service is configured correctly. View the Windows application logs and archive server log for potential errors related to " &
                     "the SQL server service." & vbNewLine & vbNewLine &
                     "   - Make sure the specified server is accessible over the network and that server port is not blocked by security " &
                     "software (firewall) on the server. Note that the port must be opened in the firewall on the server side. Please see " &
                     "installation guide, chapter 'Opening Ports for Client/Server Communication' for more details."
            Case 3  'PING SQL server
                ' This case has the same shape as case 1 but reads SQLServsFailed_P. Its tips add
                ' that a named instance should be pinged by hostname alone, because the instance
                ' part belongs in the ODBC test.
                t1 = "PING has failed for the SQL server(s): " & Form1.SQLServsFailed_P.Trim(" ").Trim(",") & ". " &
                     "The system where you are running the tool cannot reach the address for one or more of the specified SQL servers."
                t2 = "Troubleshooting tips:" & vbNewLine & vbNewLine &
                     "   - Make sure that the specified server is accessible over the network and that the server is not blocked by security " &
                     "software (firewall)." & vbNewLine & vbNewLine &
                     "   - Make sure that you have entered the correct server address. If the SQL server is a named instance" &
                     " (SERVER\INSTANCE) please only use the hostname of the server in the PING test. Specify the full instance name in" &
                     " the ODBC test instead." & vbNewLine & vbNewLine &
                     "   - Please note that SWPDM primarily communicates using the server hostname. Unless SWPDM is configured for IP/FQDN only" &
                     " communication you must make sure that the hostname can be resolved. If the DNS cannot resolve the server hostname, PING test" &
                     " will fail. Consider using a local HOSTS file to resolve the name, see installation guide chapter 'Configuring" &
                     " the Hosts File to Resolve the Server Name' or KB solution S-037242."
            ' This tip list covers, in order, choosing the port for default and named instances,
            ' protocol and remote-connection settings, whether the service is started, and the
            ' server-side firewall.
            Case 4  'Telnet SQL server
                t1 = "TELNET has failed to communicate with the TCP port on the SQL server(s): " & Form1.SQLServsFailed_T.Trim(" ").Trim(",") &
                     ". " & "The system where you are running the tool cannot reach the port of the specified server."
                t2 = "Troubleshooting tips:" & vbNewLine & vbNewLine &
                     "   - Make sure that you have entered a valid port number. The port for a default SQL server install is 1433. If the SQL server" &
                     " is running under a named instance, the port is likely a dynamic (random) port and it is recommended that you set the SQL server " &
                     "instance to listen to a static port. See KB solution S-062109 for more details." & vbNewLine & vbNewLine &
                     "   - If you are testing telnet against a SQL Express server (normally used with SWPDM Standard), please note that" &
                     " the SQL Express named instance will likely be set to use a dynamic port. It is recommended to set the port to static." &
                     " See details in installation guide, chapter 'Configuring the SQL Server Express Instance to Listen to a Fixed TCP Port'." &
                     vbNewLine & vbNewLine &
                     "   - If the port is correct, verify that the SQL protocol is active and the remote connection setting is enabled. See details " &
                     "in the installation guide, chapter 'SQL Server Troubleshooting'." & vbNewLine & vbNewLine &
                     "   - Make sure that the SQL server service is started on the server. If the service fails to start, make sure" &
                     " the login account for the service is configured correctly. View the Windows application logs and SQL server log" &
                     " for potential errors related to the SQL server service." & vbNewLine & vbNewLine &
                     "   - Make sure the specified SQL server is accessible over the network and that server port is not blocked by" &
                     " security software (firewall) on the server. Note that the port must be opened in the firewall on the server " &
                     "side. Please see installation guide, chapter 'Opening Ports for Client/Server Communication' for more details."
            Case 5  'GP SQL server (Use ODBC)
                ' The ODBC failure reads SQLServsFailed_ODBC, trimmed the same way as the other
                ' lists. Its summary also states that the vault database needs ODBC to work, which
                ' the tips then address from naming through ports, login, registry alias and
                ' network.
                t1 = "The system has failed to establish an ODBC connection to the SQL server: " &
                     Form1.SQLServsFailed_ODBC.Trim(" ").Trim(",") & ". " &
                     "In order for EPDM to access the file vault database, ODBC connectivity must work."

                t2 = "Troubleshooting tips:" & vbNewLine & vbNewLine &
                     "   - Make sure that you have entered the correct SQL server name. If the SQL server is a default instance, the name will" &
                     " be the same as the hostname of the SQL server. If the SQL server is a named instance (HOSTNAME\INSTANCENAME) you should" &
                     " uncheck 'default instance' and enter the full SQL server address, including instance name." & vbNewLine & vbNewLine &
                     "   - If using SWPDM Standard with SQL Express, the SQL server is likely using a named instance." & vbNewLine & vbNewLine &
                     "   - If you are unsure about the full SQL server name, open SQL management studio and log in to the server. Right-click the " &
                     "server name and select Properties. View the 'Name' in the properties dialog." & vbNewLine & vbNewLine &
                     "   - If using a named instance, the SQL port is by default going to be a dynamic port. It is recommended to set the port to static." &
                     " See details in installation guide, chapter 'Configuring the SQL Server Express Instance to Listen to a Fixed TCP Port'." &
                     vbNewLine & vbNewLine &
                     "   - If you are unsure what port the SQL server is currently listening on, use SQL management studio to view the SQL Server log" &
                     " and look for the 'Server is listening on…' entry. " & " See more details in KB solution S-051979." & vbNewLine & vbNewLine &
                     "   - If the SQL server has both a default instance and one or more named instances, note that each instance will listen" &
                     " on a separate port. The default instance is normally listening on 1433 and named instances will normally listen on a " &
                     "random port." & vbNewLine & vbNewLine &
                     "   - If the SQL login is not accepted, verify that you can log in to the SQL server via SQL management studio using same " &
                     "username and password." & vbNewLine & vbNewLine &
                     "   - If the SQL server is a named instance, or use a non-standard port, it is likely that you will have to perform a manual" &
                     " ODBC connection test and enter a specific port in the client configuration section. Refer to detailed steps in KB solution" &
                     " S-042701." & vbNewLine & vbNewLine &
                     "   - If the system where this tool is run has an ODBC connection alias in the following registry key" &
                     " (HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\MSSQLServer\Client\ConnectTo) it is possible that an obsolete port number is" &
                     " overriding the ODBC setting. Delete or update the obsolete value. See details in KB solution S-021323." & vbNewLine & vbNewLine &
                     "   - Make sure that the specified server is accessible over the network and that the server is not blocked by security software (firewall)."
            Case 6  'PING SNL server
                ' Codes 6 and 7 take the server name straight from Form1.TB_SNL.Text without
                ' trimming, so spaces or commas the user typed appear in the message exactly as
                ' entered.
                t1 = "PING has failed for the SNL server: " & Form1.TB_SNL.Text & ". " &
                     "The system where you are running the tool cannot reach the address of the specified SNL server."
                t2 = "Troubleshooting tips:" & vbNewLine & vbNewLine &
                     "   - Make sure that the specified server is accessible over the network and that the server is not blocked by security software (firewall)." & vbNewLine & vbNewLine &
                     "   - Make sure that you have entered the correct SNL server address." & vbNewLine & vbNewLine &
                     "   - If the SWPDM file vault is available in the administration tool, log in to the vault and open the 'licenses' node. Check the currently configured SNL server address. The system must be able to reach this address." & vbNewLine & vbNewLine &
                     "   - If you are using a hostname for the SNL server name, try the PING test again with the IP address of the SNL server instead. If the IP address works, the DNS server that is used by the system is failing to resolve the server hostname to an IP and the PING test will fail. Consider using a local HOSTS file to resolve the name, see installation guide chapter 'Configuring the Hosts File to Resolve the Server Name' or KB solution S-037242."
            Case 7  'TELNET SNL server
                ' Unlike the other TELNET cases, this summary names one server rather than a list,
                ' since only the single TB_SNL value is reported.
                t1 = "TELNET has failed to communicate with the TCP port on the SNL server: " & Form1.TB_SNL.Text & ". " &
                     "The system where you are running the tool cannot reach the port of the specified server."
                ' The tips explain that two ports must both be reachable, show how to find them in
                ' the license manager log, and end with numbered steps for fixing the second port
                ' to a static value.
                t2 = "Troubleshooting tips:" & vbNewLine & vbNewLine &
                     "   - Make sure that you have entered a valid port number. The SNL server will listen to two ports and both ports must be accessible from the client system in order for the license to check out." & vbNewLine & vbNewLine &
                     "   - The first port is by default 25734. Ensure this port is not blocked by a firewall on the SNL server." & vbNewLine & vbNewLine &
                     "   - The second (Daemon) port could be a fixed port (normally 25735) or a dynamic port. Ensure this port is not blocked by a firewall on the SNL server." & vbNewLine & vbNewLine &
                     "   - To check which ports the SNL server is currently using, open the SolidNetWork License Manager on the server and view the log. Look for the port numbers at the startup event in the beginning of the log. For example the first port will show 'lmgrd tcp-port 25734' and the second port will show 'SW_D using TCP-port 25735'." & vbNewLine & vbNewLine &
                     "   - If the second Daemon port is dynamic, which it likely is if the port value in the log is not 25735, consider setting the port to a fixed value instead:" & vbNewLine & vbNewLine &
                     "     1) Start the SNL Server manager." & vbNewLine &
                     "     2) Click 'Modify', 'Activate/reactivate a software license'" & vbNewLine &
                     "     3) Make sure that you click the checkbox for 'a firewall is in use on this server' and set the 'Vendor Daemon Port Number' to 25735." & vbNewLine &
                     "     4) In the final activation page, press Cancel (there is no need to reactivate the licenses)." & vbNewLine &
                     "     5) View the log again. This time it should show the fixed port value instead."
        End Select

        ' Summary and tips go to separate boxes, and assigning Text replaces any earlier content
        ' entirely.
        Me.RTB_AS1.Text = t1
        Me.RTB_AS2.Text = t2
        ' Refresh forces an immediate repaint, so the new text shows even if the form is already
        ' visible and the caller keeps the UI thread busy afterwards.
        Me.Refresh()

    End Sub
End Class
