''' <summary>
''' Plays the targets exercise. The first Button1 click draws eight numbered names and a target,
''' shown on three lamps as a binary number. Later clicks confirm the selected row, counting hits in
''' esatto and misses in the shared errato. Eight hits pass the test only when there are no misses.
''' </summary>
Public Class FormTargetTests
    Sub New()
        Prepara()
    End Sub

    ''' <summary>The number the three lamps show, read as the bits 4, 2 and 1.</summary>
    Private Function Acceso(ByVal f As FormTarget) As Integer
        ' For example, lamps 4 and 1 lit give row 5.
        Return If(f.PicAc4.Visible, 4, 0) + If(f.PicAc2.Visible, 2, 0) + If(f.PicAc1.Visible, 1, 0)
    End Function

    ''' <summary>Selects a row and confirms it; the pointer leaving the list enables the button.</summary>
    Private Sub Conferma(ByVal f As FormTarget, ByVal riga As Integer)
        f.ListBox1.SelectedIndex = riga
        ' Enabled is set directly, because the form turns the button on only when the pointer
        ' leaves the list.
        f.Button1.Enabled = True
        f.Button1.PerformClick()
    End Sub

    ''' <summary>Confirms the lit row eight times, asking for a new target in between.</summary>
    Private Sub TrovaTutti(ByVal f As FormTarget)
        For i As Integer = 1 To 8
            Dim riga As Integer = Acceso(f)
            Dim trovati As Integer = Campo(f, "esatto")
            Conferma(f, riga)
            Assert.Equal(trovati + 1, Campo(f, "esatto"))
            ' Mid from position 3 drops the "n-" prefix, so each hit must append the target's name
            ' and a line break to Obiettivi.
            Assert.EndsWith(Mid(f.ListBox1.Items(riga), 3) & vbCrLf, Campo(f, "Obiettivi"))
            ' No new target is asked for after the eighth hit, which ends the game.
            If i < 8 Then f.Button1.PerformClick()
        Next
    End Sub

    <Fact>
    Sub EightTargetsFoundWithoutErrorsPassTheTest()
        Approved(0) = False
        Dim elenco As String = App_Path & "Files/Targets.txt"
        Dim testo As String = IO.File.ReadAllText(elenco)
        ' An empty separator array splits at any whitespace, so the names match however the file
        ' breaks its lines.
        Dim nomi() As String = testo.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)
        Using f As New FormTarget
            Try
                ' The same list with Windows line breaks.
                IO.File.WriteAllText(elenco, testo.Replace(vbLf, vbCrLf))
                ' The file is put back in Finally, whether or not Show succeeds.
                f.Show()
            Finally
                IO.File.WriteAllText(elenco, testo)
            End Try
            f.Button1.PerformClick()
            Assert.Equal(8, f.ListBox1.Items.Count)
            For i As Integer = 0 To 7
                Assert.StartsWith(i & "-", f.ListBox1.Items(i))
                Assert.Contains(Mid(f.ListBox1.Items(i), 3), nomi)
            Next
            ' The eight names are all different.
            Assert.Equal(8, f.ListBox1.Items.Cast(Of String).Select(Function(s) Mid(s, 3)).Distinct().Count())
            Assert.Equal(Campo(f, "NumTarget"), Acceso(f))

            TrovaTutti(f)
            Assert.Equal(0, errato)
            Assert.StartsWith("Complimenti", f.MonitorLbl.Text)
            Assert.True(Approved(0))

            ' The pointer leaving the list after the game leaves the button off.
            GetType(Control).GetMethod("OnMouseLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListBox1, {EventArgs.Empty})
            f.Button1.PerformClick()
            Assert.StartsWith("Complimenti", f.MonitorLbl.Text)
        End Using
    End Sub

    <Fact>
    Sub ANewGameFromTheMenuInTheMiddleOfARoundGivesANewTarget()
        Using f As New FormTarget
            f.Show()
            f.Button1.PerformClick()
            ' A new game from the menu in the middle of a round: the next Button1 click must start
            ' over with a fresh target and no errors.
            f.MenuItem1.PerformClick()
            f.Button1.PerformClick()
            Assert.Equal("CONFERMA", f.Button1.Text)
            Assert.Equal(0, errato)
            Assert.Equal(Campo(f, "NumTarget"), Acceso(f))

            TrovaTutti(f)
            Assert.StartsWith("Complimenti", f.MonitorLbl.Text)
        End Using
    End Sub

    <Fact>
    Sub TwoWrongPicksAskToRepeatTheTest()
        Approved(0) = False
        Using f As New FormTarget
            f.Show()
            f.Button1.PerformClick()
            ' One past the lit row, wrapping 7 to 0, is always a wrong row.
            Dim sbagliata As Integer = (Acceso(f) + 1) Mod 8
            Conferma(f, sbagliata)
            Conferma(f, sbagliata)
            Assert.Equal(2, errato)
            Assert.Equal(0, Campo(f, "esatto"))

            TrovaTutti(f)
            ' Eight hits with two misses still end the game but leave Approved(0) false.
            Assert.Equal("Hai superato la prova, ma ti consiglio di ripeterla  ...", f.MonitorLbl.Text)
            Assert.False(Approved(0))
        End Using
    End Sub
End Class
