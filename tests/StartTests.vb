Imports EasyS203TAD
Imports R = EasyS203TAD.My.Resources.Resources
Imports S = EasyS203TAD.Procedura_guidata.Schermata

Public Class StartTests

    <Fact>
    Sub OpensOnIntroAndWalksToConnectionAndBack()
        Using w As New Wizard()
            Assert.Equal(S.INTRO, w.Screen)
            ' The intro shows a version label starting "VER " and the not-connected status.
            Assert.StartsWith("VER ", w.F.Label_version.Text)
            Assert.Equal(R.StNonConnesso, w.F.txtStato.Text)
            ' Back is disabled on the first page, and Home becomes enabled on the connection page.
            Assert.False(w.F.btnIndietro.Enabled)
            Assert.True(w.F.btnAvanti.Enabled)
            w.F.btnAvanti.PerformClick()
            Assert.Equal(S.CONNESSIONE, w.Screen)
            Assert.True(w.F.ButtonHome.Enabled)
            w.F.btnIndietro.PerformClick()
            Assert.Equal(S.INTRO, w.Screen)
        End Using
    End Sub

End Class
