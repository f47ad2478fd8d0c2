Imports System.Net
Imports System.Net.Sockets

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the tool's default Form1 as a user does, on names and ports of this machine only.
''' </summary>
Module Ui

    ''' <summary>A name that never resolves.</summary>
    Public Const Unknown = "no-such-host.invalid"

    ''' <summary>A new default Form1, shown, with no section ticked.</summary>
    Function NewForm1() As Form1
        WindowsApplication1.My.MyProject.Forms.Form1 = Nothing
        Dim Form = WindowsApplication1.My.MyProject.Forms.Form1
        Form.Show()
        For Each Box In {Form.CB_Archive, Form.CB_SQL, Form.CB_SNL, Form.CB_DBsameArch, Form.CB_SNLsameArch, Form.CB_ODBC}
            Box.Checked = False
        Next
        Return Form
    End Function

    ''' <summary>A port on this machine where the test listens.</summary>
    Function Listen() As TcpListener
        Dim Listener As New TcpListener(IPAddress.Loopback, 0)
        Listener.Start()
        Return Listener
    End Function

    Function PortOf(Listener As TcpListener) As String
        Return CType(Listener.LocalEndpoint, IPEndPoint).Port.ToString
    End Function

    ''' <summary>A port on this machine where nothing listens.</summary>
    Function ClosedPort() As String
        Dim Listener = Listen(), Port = PortOf(Listener)
        Listener.Stop()
        Return Port
    End Function

    ''' <summary>Runs Answer on Form3 once Btn_Test has opened it.</summary>
    Sub WhenForm3Opens(Answer As Action(Of Form3))
        Dim Timer As New Timer With {.Interval = 100}
        AddHandler Timer.Tick, Sub()
                                   Dim Dialog = Application.OpenForms.OfType(Of Form3).FirstOrDefault
                                   If Dialog Is Nothing OrElse Not Dialog.Visible Then Return
                                   Timer.Dispose()
                                   Answer(Dialog)
                               End Sub
        Timer.Start()
    End Sub

End Module
