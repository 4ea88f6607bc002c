''' <summary>
''' Reads the word back from the form's binary lines. It then checks that an empty or wrong answer
''' does not pass, and that the exact word passes and is kept in ParolaCifrata.
''' </summary>
Public Class FrmCifraTests
    Sub New()
        Prepara()
    End Sub

    <Fact>
    Sub TheWordSpelledInBinaryPassesTheTestAndAnotherDoesNot()
        Approved(3) = False
        Using f As New FrmCifra
            f.Show()
            Dim parola As String = ""
            For Each riga As String In f.MessaggioLbl.Text.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Assert.Equal(8, riga.Length)
                ' Each line is a base-2 character code; for example, 01000001 gives 65, which is
                ' "A".
                parola &= ChrW(Convert.ToInt32(riga, 2))
            Next
            Assert.Contains(parola, IO.File.ReadAllText(App_Path & "Files/Targets.txt").Split())

            f.RispostaTxt.Text = ""
            f.Button1.PerformClick()
            f.RispostaTxt.Text = parola & "x"
            f.Button1.PerformClick()
            Assert.False(Approved(3))

            f.RispostaTxt.Text = parola
            f.Button1.PerformClick()
            Assert.True(Approved(3))
            Assert.Equal(parola, ParolaCifrata)
        End Using
    End Sub
End Class
