Public Class frmVisualizzaMessaggio

    ''' <summary>
    ''' tipo 1 shows the text with OK; tipo 2 asks, with OK and Cancel. The dialog is centred on
    ''' the rectangle given by posizione and dimensione (the calling window).
    ''' </summary>
    Sub New(ByVal tipo As Integer, ByVal testo As String, ByVal posizione As Point, ByVal dimensione As Size)
        InitializeComponent()
        lblMessaggio.Text = testo
        btnAnnulla.Visible = (tipo = 2)
        If tipo <> 2 Then btnOK.Left = (ClientSize.Width - btnOK.Width) \ 2
        StartPosition = FormStartPosition.Manual
        Location = New Point(posizione.X + (dimensione.Width - Width) \ 2, posizione.Y + (dimensione.Height - Height) \ 2)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
