''' <summary>
''' Drives the typewriter form by lighting lamps with character codes and printing each character.
''' It checks that the sentence passes the test only once it is typed in full, and that printing
''' also works when the sentences file is absent.
''' </summary>
Public Class Form4Tests
    Sub New()
        Prepara()
    End Sub

    ''' <summary>Lights the lamps of a character code and lets both timers tick.</summary>
    Private Sub Imposta(ByVal f As Form4, ByVal codice As Integer)
        f.ByteCtl1.DaiByte(codice)
        Attendi(700)
    End Sub

    <Fact>
    Sub TypingTheSentenceOnTheLampsPassesTheTest()
        Approved(2) = False
        Using f As New Form4
            f.Show()
            Assert.Contains(f.TextBox1.Text, IO.File.ReadAllText(App_Path & "Files/frasi.txt").Split("§"c))
            ' A two-letter target keeps the typing short, and the è checks a code above 127.
            f.TextBox1.Text = "Aè"

            Imposta(f, 65)
            Assert.Equal("A", f.CharAsci.Text)
            Assert.Equal("65", f.Label8.Text)
            f.Button8.PerformClick()
            Imposta(f, 120)
            f.Button8.PerformClick()
            Assert.Equal("Ax", f.Display.Text)
            f.Button10.PerformClick()
            Assert.Equal("A", f.Display.Text)
            Assert.False(Approved(2))

            Imposta(f, 232)
            Assert.Equal("è", f.CharAsci.Text)
            f.Button8.PerformClick()
            Assert.True(Approved(2))
            Assert.Equal("Aè", MyFrase)
        End Using
    End Sub

    <Fact>
    Sub WithoutTheSentencesFileTheFormOpensWithAnEmptySentenceAndPrints()
        Approved(2) = False
        Dim frasi As String = App_Path & "Files/frasi.txt"
        ' The file is moved aside and restored in Finally so that other tests still find it. ConOk
        ' answers any boxes that Show opens.
        IO.File.Move(frasi, frasi & ".via")
        Try
            Using f As New Form4
                ConOk(AddressOf f.Show)
                Assert.Equal("", f.TextBox1.Text)
                Imposta(f, 65)
                f.Button8.PerformClick()
                Assert.Equal("A", f.Display.Text)
                ' Printing "A" against the empty sentence does not pass the test.
                Assert.False(Approved(2))
            End Using
        Finally
            IO.File.Move(frasi & ".via", frasi)
        End Try
    End Sub
End Class
