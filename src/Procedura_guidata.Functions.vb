' Helper routines for the wizard form: modal message and confirmation dialogs, language choice
' saved to the INI file, connection status text, page swapping, offline button states, and
' conversion of control values to and from strings. Every dialog gets the form's Location and Size
' when it is created. encodeCmb writes combo selections as "text,index" strings, which decodeCmb
' reads back. Closing needs confirmation in FormClosing before FormClosed resets the card, and any
' error from that reset is ignored.
Partial Public Class Procedura_guidata
    Inherits System.Windows.Forms.Form

#Region "Funzioni"

    Public Function visualizzaConfermaMsg(ByVal s As String) As Boolean
        Dim msg As New frmVisualizzaMessaggio(2, s, Location, Size)

        ' Any result other than OK, including closing the dialog, counts as a refusal.
        If (Not (msg.ShowDialog() = DialogResult.OK)) Then
            Return False
        End If
        Return True
    End Function


    Public Sub visualizzaMsg(ByVal s As String)
        Dim msg As New frmVisualizzaMessaggio(1, s, Location, Size)
        msg.ShowDialog()
    End Sub

    Public Sub visualizzaMsgErrore(ByVal s As String, ByVal ex As Exception)
        Dim msg As frmVisualizzaMessaggio = New frmVisualizzaMessaggio(1, s, Me.Location, Me.Size)
        msg.ShowDialog()

        Dim msgE As frmVisualizzaMessaggio

        ' ex.ToString includes the exception type, message and stack trace, so the details appear
        ' in a second dialog after the plain message.
        If ex IsNot Nothing Then
            msgE = New frmVisualizzaMessaggio(1, ex.ToString, Me.Location, Me.Size)
            msgE.ShowDialog()
        End If
    End Sub

    Sub LogMe(ByRef str As String)
        MyDebug.Log(str)
    End Sub
    Private Sub Procedura_guidata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Try
            resetScheda()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cambiaLingua(ByVal b As Boolean)
        Dim f As frmSelezioneLinguaggio = New frmSelezioneLinguaggio(cult)

        ' The culture is saved only on OK. The argument b decides whether the restart warning is
        ' shown after saving.
        Select Case (f.ShowDialog())
            Case System.Windows.Forms.DialogResult.OK
                clsINI.INI_SCRIVI(inifile, sezGenerale, keyLang, f.cult)

                If b Then visualizzaMsg(My.Resources.avvertimentoRestart)
        End Select
    End Sub
    Private Sub showStatoConnesso()
        txtStato.Text = My.Resources.StConnesso
        ' Formatting fw through String.Format turns Nothing into an empty string instead of
        ' throwing.
        txtStato.Text = txtStato.Text + String.Format("{0}", fw)

        txtFWVersion.Text = String.Format("{0}", fw)
    End Sub

    Private Sub showStatoDisconnesso()
        txtStato.Text = My.Resources.StNonConnesso
    End Sub

    Private Sub nuovaTab()
        ' Mono's TabControl throws when the page it removes holds the focus (a clicked button).
        TabControl1.Focus()
        ' The tab control holds one page at a time: the current page is replaced by tabs(stato),
        ' and its title is cleared.
        TabControl1.TabPages.RemoveAt(0)
        TabControl1.TabPages.Add(tabs(stato))
        TabControl1.TabPages(0).Text = ""
        WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' This routine enables btnBootLoader when online but leaves it unchanged when offline.
    ''' btnSendStrum is enabled in both modes.
    ''' </summary>
    Private Sub setOffline(ByVal b As Boolean)
        Me.offline = b

        If (b) Then
            btnTestCfg.Enabled = False
            btnLoadStrum.Enabled = False
            btnSendStrum.Enabled = True
            Btn_InviaCfg.Enabled = False

        Else
            Me.Btn_InviaCfg.Enabled = True
            btnTestCfg.Enabled = True
            btnLoadStrum.Enabled = True

            btnSendStrum.Enabled = True
            btnBootLoader.Enabled = True

        End If

    End Sub

    Private Function encodeCmb(ByRef c As ComboBox) As String
        ' For example, item "9600" at index 3 encodes as "9600,3".
        Return CStr(c.Items(c.SelectedIndex)) & "," & String.Format("{0}", c.SelectedIndex)
    End Function

    Private Sub decodeCmb(ByRef c As ComboBox, ByVal s As String, Optional ByVal def As Integer = 0)
        Try
            ' "9600,3" selects index 3. Without a comma, IndexOf returns -1, so the whole string
            ' is parsed. Non-numeric or out-of-range values fall back to def.
            c.SelectedIndex = CInt(s.Substring(s.IndexOf(",") + 1))

        Catch ex As Exception
            c.SelectedIndex = def
        End Try
    End Sub

    Private Sub decodeNum(ByRef n As NumericUpDown, ByVal s As String)
        Try
            n.Value = Convert.ToDecimal(s)

        Catch ex As Exception
            ' Unparsable text, or a number outside Minimum..Maximum, resets the control to
            ' Minimum.
            n.Value = n.Minimum
        End Try
    End Sub
#End Region

    Private Sub Procedura_guidata_FormClosing(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                              Handles Me.FormClosing

        If (visualizzaConfermaMsg(My.Resources.FinePrg)) Then

        Else
            ' Cancelling keeps the form open, so FormClosed and resetScheda do not run.
            e.Cancel = True
        End If
    End Sub


End Class
