''' <summary>
''' Debug window that shows numbered log lines in TextBox1. Log raises EventoLogga, and EvtLog is
''' hooked to that event only when the form loads, so messages logged before Load show nothing.
''' EvtLog appends each message. Loading also asks to launch and attach a debugger.
''' </summary>
Public Class FormDebug
    Dim lognum As Integer = 0
    Dim laststr As String = ""
    Dim lastprint As String = ""
    Dim lastmod As String = ""
    Dim cnt As Integer = 0
    Dim identico As Boolean = False

    Private Event Evento_CmdModbus_EntrataBoot_Fallito()
    Private Event EventoLogga(ByRef str As String)

    Sub Log(ByRef str As String)
        RaiseEvent EventoLogga(str)
    End Sub

    Private Sub EvtLog(ByRef str As String)
        If laststr = str Then
            ' Identici
            If Not identico Then
                identico = True
            End If
            cnt += 1
        Else
            identico = False
            cnt = 0
        End If
        If identico Then
            ' A repeat rewrites the earlier line instead of adding a new one. For example, "A"
            ' logged at lognum 0 and again at 1 turns "0) A" into "0) A x2", and a third "A" gives
            ' "0) A x3". lognum still grows during repeats, so the next different message is
            ' numbered 3.
            Me.TextBox1.Text = Me.TextBox1.Text.Replace(lastprint, (lastmod & " x" & (cnt + 1).ToString))
            lastprint = (lognum - cnt).ToString & ") " & str & " x" & (cnt + 1).ToString
            lastmod = (lognum - cnt).ToString & ") " & str
        Else
            Me.TextBox1.AppendText(lognum.ToString & ") " & str & vbNewLine)
            lastprint = lognum.ToString & ") " & str
            lastmod = lastprint
        End If
        laststr = str
        lognum += 1
    End Sub

    Private Sub FormDebug_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Diagnostics.Debugger.Launch()
        Me.TextBox1.AppendText("DEBUG ATTIVO" & vbNewLine)
        Me.TextBox1.AppendText("------------" & vbNewLine)
        AddHandler EventoLogga, AddressOf EvtLog
    End Sub


End Class
