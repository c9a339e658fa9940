Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports EasyS203TAD

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the wizard as the program shows it, with the meter stand-in on a free loopback port
''' named COM1, and answers its dialogs as a user would.
''' </summary>
Public Class Wizard
    Implements IDisposable

    Public ReadOnly F As Procedura_guidata
    Public ReadOnly Meter As Global.Meter.MeterServer
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>The answer given to questions: OK when True, Cancel when False.</summary>
    Public Answer As Boolean = True
    ''' <summary>The file name typed into the next open or save dialog.</summary>
    Public FileName As String
    Private ReadOnly seen As New HashSet(Of Form)
    Private running As Boolean = True

    Sub New(Optional fwCode As Integer = 2650)
        Directory.CreateDirectory(Folder)
        ' The program looks for its files beside the running exe, here the test host.
        For Each n In {"default.s203tad", "SerialBootloader.exe"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, n), Path.Combine(Application.StartupPath, n), True)
        Next
        Meter = New Global.Meter.MeterServer(0, 1, fwCode)
        Meter.Start()
        Environment.SetEnvironmentVariable("CONTROLLI_PORTS", "COM1=127.0.0.1:" & Meter.Port)
        F = New Procedura_guidata()
        F.inifile = Path.Combine(Folder, "Easy S203TAD.ini")
        Dim answerer As New Thread(AddressOf AnswerDialogs) With {.IsBackground = True}
        answerer.Start()
        F.Show()
        Pump(700)
    End Sub

    ''' <summary>
    ''' Watches for the dialogs the wizard opens. It runs on its own thread, since Mono's folder
    ''' dialog runs no timers of the form's thread, and answers each through BeginInvoke.
    ''' </summary>
    Private Sub AnswerDialogs()
        While running
            Thread.Sleep(50)
            Try
                For Each d In Application.OpenForms.Cast(Of Form).ToList()
                    If d IsNot F AndAlso d.Visible AndAlso d.IsHandleCreated AndAlso seen.Add(d) Then d.BeginInvoke(Sub() Answer_Dialog(d))
                Next
            Catch
            End Try
        End While
    End Sub

    Private Sub Answer_Dialog(d As Form)
        Dim all = Controls(d)
        If TypeOf d Is frmVisualizzaMessaggio Then
            Dim m = CType(d, frmVisualizzaMessaggio)
            Messages.Add(m.lblMessaggio.Text)
            If Answer Or Not m.btnAnnulla.Visible Then m.btnOK.PerformClick() Else m.btnAnnulla.PerformClick()
        ElseIf TypeOf d Is frmSelezioneLinguaggio Then
            CType(d, frmSelezioneLinguaggio).cmbL.SelectedIndex = 0
            CType(d, frmSelezioneLinguaggio).btnOK.PerformClick()
        Else
            ' A file dialog gets FileName typed in; in the folder dialog FileName is found and chosen.
            Dim tree = all.OfType(Of TreeView).FirstOrDefault()
            If tree Is Nothing Then
                all.OfType(Of ComboBox).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = FileName
            Else
                tree.SelectedNode = FindFolder(tree.Nodes)
            End If
            all.OfType(Of Button).First(Function(b) b.Text <> "Cancel" AndAlso b.Text <> "Help" AndAlso b.Text <> "Make New Folder").PerformClick()
        End If
    End Sub

    ''' <summary>Opens the folder tree down to FileName, as a user would.</summary>
    Private Function FindFolder(nodes As TreeNodeCollection) As TreeNode
        For Each n As TreeNode In nodes
            Dim p = CStr(n.GetType().GetField("realPath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(n))
            If p = FileName Then Return n
            If n.IsExpanded OrElse p = "MyComputer://" OrElse FileName.StartsWith(p.TrimEnd("/"c) & "/") Then
                n.Expand()
                Dim found = FindFolder(n.Nodes)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    Private Shared Function Controls(c As Control) As List(Of Control)
        Dim l As New List(Of Control) From {c}
        For Each k As Control In c.Controls
            l.AddRange(Controls(k))
        Next
        Return l
    End Function

    ''' <summary>Pumps the message loop until cond holds; False when time runs out.</summary>
    Shared Function WaitFor(cond As Func(Of Boolean), Optional ms As Integer = 20000) As Boolean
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
    ReadOnly Property Screen As Procedura_guidata.Schermata
        Get
            Dim pages = CType(GetType(Procedura_guidata).GetField("tabs", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), TabPage())
            Return CType(Array.IndexOf(pages, F.TabControl1.TabPages(0)), Procedura_guidata.Schermata)
        End Get
    End Property

    ''' <summary>Automatic search from the intro screen, until the menu shows.</summary>
    Sub Connect()
        F.btnAvanti.PerformClick()
        ' A mouse click moves the focus to the button; PerformClick alone does not.
        F.btnRicercaAut.Focus()
        F.btnRicercaAut.PerformClick()
        Assert.True(WaitFor(Function() Screen = Procedura_guidata.Schermata.MENU_CONFIGURAZIONE), String.Join("|", Messages))
    End Sub

    ''' <summary>Offline from the intro screen: the menu without a meter.</summary>
    Sub Offline()
        F.btnAvanti.PerformClick()
        F.btnOffline.Focus()
        F.btnOffline.PerformClick()
        Assert.Equal(Procedura_guidata.Schermata.MENU_CONFIGURAZIONE, Screen)
    End Sub

    ''' <summary>Reads a float of the meter, high word first.</summary>
    Function MeterFloat(register As Integer) As Single
        Return BitConverter.ToSingle(BitConverter.GetBytes(Meter.Registers(register) << 16 Or Meter.Registers(register + 1)), 0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer = True
        F.Close()
        Pump(200)
        running = False
        Meter.Stop()
        Environment.SetEnvironmentVariable("CONTROLLI_PORTS", Nothing)
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class

''' <summary>
''' A line between the wizard and the meter that loses the requests writing one register, so the
''' meter never answers them. Each read is taken as one frame: the wizard sends one and waits.
''' </summary>
Public Class LossyLine
    Implements IDisposable

    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)

    Sub New(meterPort As Integer, lost As Integer)
        listener.Start()
        Dim accept As New Thread(
            Sub()
                Try
                    Do
                        Dim wizard = listener.AcceptTcpClient().GetStream()
                        Dim meter = New TcpClient("127.0.0.1", meterPort).GetStream()
                        Carry(meter, wizard, -1)
                        Carry(wizard, meter, lost)
                    Loop
                Catch
                End Try
            End Sub) With {.IsBackground = True}
        accept.Start()
    End Sub

    ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Private Shared Sub Carry(from As NetworkStream, [to] As NetworkStream, lost As Integer)
        Dim t As New Thread(
            Sub()
                Dim b(255) As Byte
                Try
                    Do
                        Dim n = from.Read(b, 0, b.Length)
                        If n = 0 Then Exit Do
                        If (b(1) <> 6 AndAlso b(1) <> 16) OrElse b(2) * 256 + b(3) <> lost Then [to].Write(b, 0, n)
                    Loop
                Catch
                End Try
                from.Close()
                [to].Close()
            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
    End Sub
End Class
