Imports System.IO

''' <summary>
''' Checks the main window's captions and menus. It also checks that the Report menu writes a text
''' file of results, which Ricomincia then clears.
''' </summary>
Public Class FrmMainTests
    Sub New()
        Prepara()
    End Sub

    <Fact>
    Sub MainWindowShowsTheFourExercisesAndTheMenu()
        Using f As New FrmMain
            f.Show()
            Assert.Equal({"Obiettivi", "Banconote", "Macchina da scrivere", "Messaggio cifrato"}, {f.Button1.Text, f.Button2.Text, f.Button3.Text, f.Button4.Text})
            Assert.NotNull(f.Button1.Image)
            Assert.Equal({"&File", "&Report", "&Diploma"}, f.Menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text).ToArray())
            Assert.Equal({"&Ricomincia", "&Esci"}, f.MenuItem1.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Sub ReportWritesTheResultsAndRicominciaClearsThem()
        ' The double space and capitals test name normalisation: the report shows Mario Rossi and
        ' the file is named Mario_Rossi_.txt.
        Nome_Alunno = "mario  ROSSI"
        errato = 0
        ' errato feeds the targets line (no errors) and errate feeds the banknotes line (3
        ' errors).
        errate = 3
        Using f As New FrmMain
            f.Show()
            Approved(0) = True
            Approved(1) = True
            ' The badges are drawn without keeping their file open.
            f.Refresh()
            Attendi(300)
            ' Opening the file with FileShare.None fails if a handle on the badge image is still
            ' open.
            IO.File.Open(App_Path & "Files/Images/approved.png", FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
            f.MenuItem3.PerformClick()
            ' The report goes in a folder named by today's date in the d MMM yy format.
            Dim file As String = Path.Combine(App_Path, "Files", "Report", Format(Date.Now, "d MMM yy"), "Mario_Rossi_.txt")
            Dim righe() As String = IO.File.ReadAllLines(file)
            Assert.Equal("Report sul Test -Agente Informatico - eseguito da Mario Rossi .", righe(0))
            Assert.StartsWith("Tempo impiegato : 0 minuti  e ", righe(4))
            Assert.Equal("Mario Rossi  ha eseguito la prova degli obiettivi senza commettere alun errore!", righe(6))
            Assert.Equal("Ha eseguito la  prova delle Banconote commettendo 3 errori.", righe(7))
            ' Approved(2) and Approved(3) are false, so their lines say Non ha eseguito.
            Assert.Equal("Mario Rossi Non ha eseguito la prova della macchina da scrivere.", righe(8))
            Assert.Equal("Non ha eseguito la  prova del messaggio cifrato.", righe(9))

            f.MenuItem5.PerformClick()
            Assert.Equal({False, False, False, False}, Approved)
        End Using
    End Sub
End Class
