Imports System.Threading

'Alle Formulare der Tests leben auf einem Thread mit Nachrichtenschleife, wie im Programm.
Public Class UiThread
    Implements IDisposable
    Private ctl As Control
    Public ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), "SimpleShot.Tests." & Guid.NewGuid().ToString("N"))
    'Der Stand-in des Webservers wird, wie beim Benutzer, als HTTP-Proxy erreicht
    Public ReadOnly ShotSitePort As Integer = Server.FreePort()

    Public Sub New()
        Directory.CreateDirectory(Temp)
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & ShotSitePort)
        Dim ready As New ManualResetEvent(False)
        Dim startFehler As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    ctl = New Control()
                                    ctl.CreateControl()
                                    Dim h As IntPtr = ctl.Handle
                                Catch ex As Exception
                                    startFehler = ex
                                End Try
                                ready.Set()
                                If startFehler Is Nothing Then Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        'Ein fehlgeschlagener Start des UI-Threads beendet den Lauf sofort, statt ihn warten zu lassen
        If startFehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(startFehler).Throw()
        'Form1 liest beim Start (loadSettings) die Einstellungen
        Run(Sub() My.Forms.Form1.Handle.ToString())
        WaitFor(Function() Not My.Forms.Form1.loadSettings.Enabled)
    End Sub

    Public Sub Run(ByVal action As Action)
        ctl.Invoke(action)
    End Sub

    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim ende As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            Dim ok As Boolean
            Run(Sub() ok = condition())
            If ok Then Return True
            If DateTime.Now > ende Then Return False
            Thread.Sleep(50)
        Loop
    End Function

    'Führt action auf dem UI-Thread aus, schließt jede Meldung (MsgBox), die sie zeigt, und gibt deren
    'Zahl zurück; eine Ausnahme aus action geht an den Test
    Public Function CloseMessages(ByVal action As Action) As Integer
        Dim lauf As Task = Task.Run(Sub() Run(action))
        Dim geschlossen As New List(Of Form)
        Dim meldung As Form = Nothing
        Do While WaitFor(Function()
                             meldung = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso Not geschlossen.Contains(f))
                             Return meldung IsNot Nothing OrElse lauf.IsCompleted
                         End Function) AndAlso meldung IsNot Nothing
            meldung.Invoke(New MethodInvoker(AddressOf meldung.Close))
            geschlossen.Add(meldung)
        Loop
        Assert.True(lauf.Wait(TimeSpan.FromSeconds(10)))
        Return geschlossen.Count
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run(Sub() Application.ExitThread())
        Try
            Directory.Delete(Temp, True)
        Catch
        End Try
    End Sub
End Class

<CollectionDefinition("UI")>
Public Class UiCollection
    Implements ICollectionFixture(Of UiThread)
End Class
