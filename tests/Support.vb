Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports EasyS203TAD

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the wizard as the program shows it, with the meter stand-in on a free loopback port
''' named COM1, and answers its message dialogs as a user would.
''' </summary>
Public Class Wizard
    Implements IDisposable

    Public ReadOnly F As Procedura_guidata
    Public ReadOnly Meter As Global.Meter.MeterServer
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>The answer given to the next questions: OK when True, Cancel when False.</summary>
    Public Answer As Boolean = True
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents watcher As New Windows.Forms.Timer With {.Interval = 50}

    Sub New(Optional fwCode As Integer = 2650, Optional startMeter As Boolean = True)
        Directory.CreateDirectory(Folder)
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Meter = New Global.Meter.MeterServer(port, 1, fwCode)
        If startMeter Then Meter.Start()
        Environment.SetEnvironmentVariable("CONTROLLI_PORTS", "COM1=127.0.0.1:" & port)
        F = New Procedura_guidata()
        F.inifile = Path.Combine(Folder, "Easy S203TAD.ini")
        watcher.Start()
        F.Show()
        Pump(100)
    End Sub

    Private Sub Answer_Tick(sender As Object, e As EventArgs) Handles watcher.Tick
        For Each d In Application.OpenForms.OfType(Of frmVisualizzaMessaggio)().ToList()
            If d.Visible AndAlso seen.Add(d) Then
                Messages.Add(d.lblMessaggio.Text)
                If Answer Or Not d.btnAnnulla.Visible Then d.btnOK.PerformClick() Else d.btnAnnulla.PerformClick()
            End If
        Next
    End Sub

    ''' <summary>Pumps the message loop until cond holds; False when time runs out.</summary>
    Function WaitFor(cond As Func(Of Boolean), Optional ms As Integer = 15000) As Boolean
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If cond() Then Return True
            Thread.Sleep(10)
        Loop While sw.ElapsedMilliseconds < ms
        Return False
    End Function

    Sub Pump(ms As Integer)
        WaitFor(Function() False, ms)
    End Sub

    ''' <summary>The wizard's screen: the index of the page shown, as Schermata counts.</summary>
    ReadOnly Property Screen As Integer
        Get
            Return Array.IndexOf(Pages, F.TabControl1.TabPages(0))
        End Get
    End Property

    ReadOnly Property Pages As TabPage()
        Get
            Return CType(GetType(Procedura_guidata).GetField("tabs", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), TabPage())
        End Get
    End Property

    ''' <summary>Automatic search from the connection screen, until the menu shows.</summary>
    Sub Connect()
        F.btnAvanti.PerformClick()
        F.btnRicercaAut.PerformClick()
        Assert.True(WaitFor(Function() Screen = Procedura_guidata.Schermata.MENU_CONFIGURAZIONE), String.Join("|", Messages))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer = True
        F.Close()
        Pump(100)
        watcher.Stop()
        Meter.Stop()
        Environment.SetEnvironmentVariable("CONTROLLI_PORTS", Nothing)
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class
