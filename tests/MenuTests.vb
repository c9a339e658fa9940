Imports System.IO
Imports EasyS203TAD
Imports R = EasyS203TAD.My.Resources.Resources

''' <summary>
''' Drives the menu items and the update button through Wizard, which answers each dialog according
''' to Answer and records every message text in Messages.
''' </summary>
Public Class MenuTests

    <Fact>
    Sub BootloaderRunsAndIsWaitedFor()
        Using w As New Wizard()
            w.F.btnAvanti.PerformClick()
            Dim sw = Diagnostics.Stopwatch.StartNew()
            ' PerformClick runs the handler synchronously, so the stopwatch measures how long the
            ' click blocked, and the 20000 ms ceiling fails a run that never returns.
            w.F.ButtonFWUpdateNoconnection.PerformClick()
            ' The button polls every 400 ms until SerialBootloader.exe has exited; a failed start
            ' returns at once.
            Assert.InRange(sw.ElapsedMilliseconds, 400, 20000)
        End Using
    End Sub

    <Fact>
    Sub ExitAsksAndCancelKeepsTheWindow()
        Using w As New Wizard()
            ' With Answer False, Wizard clicks Cancel on any question whose btnAnnulla is visible.
            w.Answer = False
            w.F.ExitToolStripMenuItem.PerformClick()
            w.Pump(200)
            ' Single also fails if any further message appeared after the exit question.
            Assert.Equal(R.FinePrg, w.Messages.Single())
            Assert.True(w.F.Visible)
        End Using
    End Sub

    <Fact>
    Sub UpdateCheck()
        Using w As New Wizard()
            Dim xml = Path.Combine(w.Folder, "update.xml")
            File.WriteAllLines(w.F.inifile, {"[GENERAL]", "UPDATE=" & xml, "UPDATE-NAME=EasyS203TAD"})
            ' Each pass rewrites the feed: V999 is expected to bring R.nuovaVersione and V100
            ' R.versioneAggiornata, and Answer is reset each time so any offer is cancelled.
            For Each version In {"V999", "V100"}
                File.WriteAllText(xml, "<EasyS203TAD><version>" & version & "</version><url>http://127.0.0.1/</url></EasyS203TAD>")
                w.Answer = False
                w.F.ControllaAggiornamentoToolStripMenuItem.PerformClick()
            Next
            ' An empty ini has no UPDATE key, and that click is expected to give R.Aggiornamento.
            File.WriteAllText(w.F.inifile, "")
            w.F.ControllaAggiornamentoToolStripMenuItem.PerformClick()
            Assert.Equal({R.nuovaVersione, R.versioneAggiornata, R.Aggiornamento}, w.Messages.Take(3))
        End Using
    End Sub

    <Fact>
    Sub WorkingFolderIsSaved()
        Using w As New Wizard()
            ' The folder must exist, since Wizard picks it by walking the folder dialog's tree
            ' down to this path.
            w.FileName = Directory.CreateDirectory(Path.Combine(w.Folder, "work")).FullName
            w.F.ToolStripMenuItem1.PerformClick()
            Assert.Equal(w.FileName, clsINI.INI_LEGGI(w.F.inifile, "GENERAL", "WORKING DIR", ""))
        End Using
    End Sub

    <Fact>
    Sub LanguageChosenShowsAtTheNextStart()
        Dim settings = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Dratefen", "Easy S203TAD")
        Directory.CreateDirectory(settings)
        settings = Path.Combine(settings, "Easy S203TAD.ini")
        ' Nothing marks a file that did not exist, so Finally deletes it instead of restoring its
        ' content.
        Dim before = If(File.Exists(settings), File.ReadAllText(settings), Nothing)
        Try
            File.WriteAllText(settings, "")
            Using w As New Wizard()
                w.F.inifile = settings
                ' Wizard picks index 0 in frmSelezioneLinguaggio, which the test expects to write
                ' LANGUAGE=it.
                w.F.LinguaToolStripMenuItem.PerformClick()
                Assert.Equal(R.avvertimentoRestart, w.Messages.Single())
                Assert.Contains("LANGUAGE=it", File.ReadAllLines(settings))
                Using it As New Procedura_guidata()
                    Assert.Equal("Avanti >", it.btnAvanti.Text)
                End Using
            End Using
        Finally
            If before Is Nothing Then File.Delete(settings) Else File.WriteAllText(settings, before)
            ' Later tests compare resource strings, so the thread's cultures go back to English
            ' after the Italian start.
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture("en")
            Threading.Thread.CurrentThread.CurrentCulture = Threading.Thread.CurrentThread.CurrentUICulture
        End Try
    End Sub

End Class
