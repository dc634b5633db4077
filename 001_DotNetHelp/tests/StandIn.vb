Imports System.Windows.Forms

''' <summary>
''' Starts the service stand-in (stubs/dotNetHelpService) with mono on a free port and its own data
''' folder, and points the program's setting VBHelp_localhost_Pub at it. Shared by the "service" collection.
''' </summary>
Public Class StandIn
    Implements IDisposable
    Public ReadOnly DataDir As String = IO.Path.Combine(IO.Path.GetTempPath(), "dnhs-" & Guid.NewGuid.ToString("N"))
    Private ReadOnly proc As Process

    Public Sub New()
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dotNetHelpService.exe")
        proc = New Process With {.StartInfo = New ProcessStartInfo("mono", String.Format("""{0}"" --prefix http://127.0.0.1:{1}/ --data ""{2}""", exe, port, DataDir)) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        Dim ready As New Threading.ManualResetEvent(False)
        AddHandler proc.OutputDataReceived, Sub(s, e) ready.Set()
        proc.Start()
        proc.BeginOutputReadLine()
        Assert.True(ready.WaitOne(30000), "stand-in did not start")
        Dim settings As Configuration.ApplicationSettingsBase = GetType(DotNetHelp.FrmPub).Assembly.GetType("DotNetHelp.My.MySettings").GetProperty("Default").GetValue(Nothing, Nothing)
        settings("VBHelp_localhost_Pub") = String.Format("http://127.0.0.1:{0}/Service.asmx", port)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        proc.Kill()
    End Sub
End Class

<CollectionDefinition("service")>
Public Class ServiceCollection
    Implements ICollectionFixture(Of StandIn)
End Class

Public Module UI
    ''' <summary>A control of the form by name, at any depth.</summary>
    Public Function Ctl(ByVal f As Control, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Pumps messages until cond holds (async service callbacks come back through Invoke).</summary>
    Public Sub Pump(ByVal cond As Func(Of Boolean))
        Dim t As Date = Now.AddSeconds(20)
        While Not cond() AndAlso Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(cond())
    End Sub

    ''' <summary>Runs act, closing every message box shown meanwhile; returns their texts (act sees them come in).</summary>
    Public Function MsgBoxes(ByVal act As Action(Of List(Of String))) As List(Of String)
        Dim texts As New List(Of String)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                    If f.GetType.Name = "MessageBoxForm" Then
                                        texts.Add(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                        f.Close()
                                    End If
                                Next
                            End Sub
        tm.Start()
        act(texts)
        tm.Stop()
        Return texts
    End Function
End Module
