''' <summary>
''' Opens the diploma form with chosen Approved flags and checks its text. It looks for the name
''' capitalised, today's date, and either the title or the list of missing tests.
''' </summary>
Public Class DiplomaTests
    Sub New()
        Prepara()
    End Sub

    <Fact>
    Sub AllFourTestsPassedConferTheTitle()
        Nome_Alunno = "anna bianchi"
        For i As Integer = 0 To 3
            Approved(i) = True
        Next
        Using f As New diploma
            f.Show()
            Assert.Contains("Anna Bianchi", f.Testo.Text)
            Assert.Contains(Format(DateTime.Now, "d/M/yyyy"), f.Testo.Text)
            Assert.Contains("""Agente Informatico""", f.Testo.Text)
        End Using
    End Sub

    <Fact>
    Sub AMissingTestIsNamedAndNoTitleIsConferred()
        For i As Integer = 0 To 3
            ' Only Approved(2) is false, so the typewriter test is the one missing. The text then
            ' ends with that name alone after the line break.
            Approved(i) = i <> 2
        Next
        Using f As New diploma
            f.Show()
            Assert.Contains("Non ha superato la prova della macchina da scrivere.", f.Testo.Text)
            Assert.Contains("Ha superato la prova del messaggio cifrato.", f.Testo.Text)
            Assert.DoesNotContain("""Agente Informatico""", f.Testo.Text)
            Assert.EndsWith("Mancano:" & vbCrLf & "prova della macchina da scrivere", f.Testo.Text)
        End Using
    End Sub
End Class
