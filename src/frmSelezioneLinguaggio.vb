''' <summary>
''' Dialog that returns a language code in cult. The constructor preselects the combo from the
''' previous code. OK sets "it" for index 0 and "en" otherwise, with DialogResult OK, while Exit or
''' the closing of frm gives Cancel.
''' </summary>
Public Class frmSelezioneLinguaggio
    Private WithEvents frm As Procedura_guidata
    Public cult As String

    Private Sub frmSelezioneLinguaggio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Hide()
        If cmbL.SelectedIndex = 0 Then
            cult = "it"
        Else
            cult = "en"
        End If
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmEnd(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles frm.FormClosed
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any code other than "it", including Nothing, selects the second entry.
    ''' </summary>
    Sub New(ByVal oldcult As String)
        InitializeComponent()
        If oldcult = "it" Then
            cmbL.SelectedIndex = 0
        Else
            cmbL.SelectedIndex = 1
        End If
    End Sub


End Class
