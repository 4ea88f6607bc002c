''' <summary>
''' Plays the banknote exercise. The first click on Button2 shows an object and its price, and notes
''' are then clicked to pay it in binary. The next click checks the sum, counts a right or wrong
''' answer and lights one lamp per note. The price is read from the form's private Price field.
''' </summary>
Public Class FormBancoTests
    Sub New()
        Prepara()
    End Sub

    ''' <summary>The notes in the order of their tags, worth 1, 2, 4, 8, 16 and 32.</summary>
    Private Function Banconote(ByVal f As FormBanco) As PictureBox()
        Return New PictureBox() {f.Banconota_da_1, f.Banconota_da_2, f.Banconota_da_4, f.Banconota_da_8, f.Banconota_da16, f.Banconota_da_32}
    End Function

    ''' <summary>Which of the six lamps under the notes are lit, lowest value first.</summary>
    Private Function Lampade(ByVal f As FormBanco) As Boolean()
        ' A lamp counts as lit when pixel (1,1) of its image has red at 255.
        Return New PictureBox() {f.Pic1, f.Pic2, f.Pic4, f.Pic8, f.Pic16, f.Pic32}.Select(Function(p) CType(p.Image, Bitmap).GetPixel(1, 1).R = 255).ToArray()
    End Function

    ''' <summary>Places the notes that add up to the sum, one for each bit.</summary>
    Private Sub Paga(ByVal f As FormBanco, ByVal somma As Integer)
        ' For example, 13 is 1101 in binary, so the 1, 4 and 8 notes are clicked.
        For b As Integer = 0 To 5
            If (somma >> b And 1) = 1 Then Clic(Banconote(f)(b))
        Next
    End Sub

    <Fact>
    Sub TheRightNotesPayTheObjectAndLightTheirLamps()
        Using f As New FormBanco
            f.Show()
            f.Button2.PerformClick()
            Dim prezzo As Integer = Campo(f, "Price")
            ' Records are split by # and fields by §. The price must lie from field 1 up to, but
            ' not including, field 2 of some record.
            Dim record = IO.File.ReadAllText(App_Path & "Files/Images/Oggetti/dati.txt").Split("#"c).Where(Function(r) r.Contains("§")).Select(Function(r) r.Split("§"c))
            Assert.Contains(record, Function(c) prezzo >= CInt(c(1)) AndAlso prezzo < CInt(c(2)))
            Assert.NotNull(f.Oggetto_da_acquistare.Image)

            Paga(f, prezzo)
            f.Button2.PerformClick()
            Assert.Equal("1", f.EsatteLbl.Text)
            Assert.Equal("0", f.ErrateLbl.Text)
            Assert.Equal(Enumerable.Range(0, 6).Select(Function(b) (prezzo >> b And 1) = 1).ToArray(), Lampade(f))
        End Using
    End Sub

    <Fact>
    Sub AWrongSumCountsAnErrorAndClearsTheTrayAndNoNoteCountsNothing()
        Using f As New FormBanco
            f.Show()
            f.Button2.PerformClick()
            Dim prezzo As Integer = Campo(f, "Price")
            ' Xor 1 flips the lowest bit, so the sum is off by one; 13 becomes 12.
            Paga(f, prezzo Xor 1)
            f.Button2.PerformClick()
            Assert.Equal("1", f.ErrateLbl.Text)
            Assert.Equal(New Boolean(5) {}, Lampade(f))

            ' A check with an empty tray counts neither a right nor a wrong answer and returns the
            ' button to its Verifica caption.
            f.Button2.PerformClick()
            Assert.Equal("1", f.ErrateLbl.Text)
            Assert.Equal("0", f.EsatteLbl.Text)
            Assert.Equal("Verifica", f.Button2.Text)
        End Using
    End Sub

    <Fact>
    Sub TwentyRightAnswersPassTheTest()
        Approved(1) = False
        Using f As New FormBanco
            f.Show()
            For i As Integer = 1 To 20
                f.Button2.PerformClick()
                Paga(f, Campo(f, "Price"))
                f.Button2.PerformClick()
            Next
            Assert.Equal("20", f.EsatteLbl.Text)
            Assert.False(Approved(1))
            ' The pass is recorded only on the click after the twentieth right answer.
            f.Button2.PerformClick()
            Assert.True(Approved(1))
        End Using
    End Sub
End Class
