''' <summary>
''' Implements a typing exercise in which the learner builds a target sentence one character at a
''' time from a numeric code and then checks it against that sentence. Target sentences come from
''' frasi.txt, which is split on "§". MyFrase, StepLevel and livello are set together by Form4_Load,
''' MenuItem1_Click and TextBox1_TextChanged. Timer1_Tick keeps CharAsci in step with
''' ByteCtl1.NumByte. Button8_Click appends that character, redraws the embossed text and the gauge,
''' and on a match sets Approved(2) and Nuovo_Gioco and shows an image. CreaReport composes the
''' report text and then calls SalvaReport to write it to a per-day folder.
''' </summary>
Public Class Form4

    ''' <summary>
    ''' Frasi keeps the whole file text read by CaricaFile, before it is split.
    ''' </summary>
    Dim TuaFrase, Frasi As String
    ''' <summary>
    ''' Frase holds the sentences cut from Frasi; MenuItem1_Click indexes it with c.
    ''' </summary>
    Dim Frase() As String
    ''' <summary>
    ''' StepLevel is the target sentence length and divides the gauge height in Button8_Click.
    ''' </summary>
    Dim StepLevel As Integer
    Dim TuoTempo As New DaiTempo
    ''' <summary>
    ''' minuti and secondi are read by CreaReport for the elapsed-time line.
    ''' </summary>
    Dim minuti, secondi As Integer
    Dim PartitaIniziata As Boolean
    ''' <summary>
    ''' livello counts typed characters and sets how many gauge steps are filled.
    ''' </summary>
    Dim livello As Integer
    Dim MyRand As New System.Random

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The reference list shows decimal codes for common characters, and they match what Chr
        ' returns in Timer1_Tick.
        Prontuario.Text = "PRONTUARIO" & vbNewLine & _
                          "10 = Invio a capo" & vbNewLine & _
                          "32  = Spazio" & vbNewLine & _
                          "65  = A maiuscola" & vbNewLine & _
                          "97  = a minuscola" & vbNewLine & _
                          "48  = zero" & vbNewLine & _
                          "224 = à" & vbNewLine & _
                          "232 = è" & vbNewLine & _
                          "233 = é" & vbNewLine & _
                          "236 = ì" & vbNewLine & _
                          "242 = ò" & vbNewLine & _
                          "249 = ù" & vbNewLine & _
                          " 39 = l'apostrofo" & vbNewLine & _
                          " 44 = la virgola," & vbNewLine & _
                          " 46 = il punto."

        ' CaricaFile must run first because the next lines read the MyFrase value it sets.
        CaricaFile()
        ' Setting the box text can raise TextChanged, which reassigns MyFrase and StepLevel in the
        ' same way as the lines below.
        TextBox1.Text = MyFrase
        StepLevel = MyFrase.Length
        ' Refresh repaints the gauge, which erases any bars drawn earlier with CreateGraphics.
        PicLevel.Refresh()
        livello = 0
    End Sub

    Private Sub CaricaFile()
        Dim objReader As System.IO.StreamReader
        Dim MyFile As String = App_Path & "Files/" & "frasi.txt"


        ' If reading fails, Frasi becomes an empty string, so Split still returns one empty piece
        ' and MyFrase becomes empty.
        Try
            objReader = System.IO.File.OpenText(MyFile)
            Frasi = objReader.ReadToEnd()
        Catch ex As Exception
            MsgBox("Al momento il file è vuoto")
            Frasi = ""
        Finally
            ' The reader is closed whether the read succeeded or not.
            If Not objReader Is Nothing Then
                objReader.Close()
            End If
        End Try

        Frase = Frasi.Split("§")
        Dim r As Integer
        Randomize()
        ' Rnd is in [0,1), and assigning the product to an Integer rounds it, so r stays between 0
        ' and Length-1. With four pieces, 0.9 * 3 = 2.7 gives index 3.
        r = Rnd() * (Frase.Length - 1)
        MyFrase = Frase(r)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim MyWav As New WinRes
        Dim Messaggio As String

        Dim WavFile As String = App_Path & "Files\Sounds\ping3.wav"
        MyWav.PlaySoundFile(WavFile)

        Dim graphSpace As Graphics
        ' The character currently shown in CharAsci is appended to the typed text.
        Display.Text += CharAsci.Text
        Emboss(Display.Text)
        Dim passo As Integer
        ' Integer pixels per typed character; a 248-pixel gauge and a 20-character sentence give
        ' 12.4, stored as 12. An empty sentence counts as one character, so any text fills it.
        passo = PicLevel.Height / Math.Max(StepLevel, 1)
        ' The bar height is passo * livello. With a 248-pixel gauge, passo 12 and 5 characters,
        ' the top edge is at 248 - 60 = 188.
        livello = Display.Text.Length

        graphSpace = PicLevel.CreateGraphics
        ' The rectangle's height is the full control height, so the part below the bottom edge is
        ' clipped.
        Dim Area As New Rectangle(0, PicLevel.Height - passo * livello, PicLevel.Width, PicLevel.Height)
        Dim Pstart As New Point(0, PicLevel.Height)
        Dim Pend As New Point(0, 0)

        ' The gradient runs from red at the bottom to light salmon at the top.
        Dim myBrush As New System.Drawing.Drawing2D.LinearGradientBrush(Pstart, Pend, Color.Red, Color.LightSalmon)
        graphSpace.FillRectangle(myBrush, Area)
        myBrush.Dispose()
        graphSpace.Dispose()

        Select Case MyRand.Next(3)
            Case 0
                Messaggio = "Quanto sei in gamba!"
            Case 1
                Messaggio = "Hai scritto la frase in modo corretto!"
            Case 2
                Messaggio = "Hai dimostrato padronanza della tastiera!"
            Case 3
                Messaggio = "Molto bene!"
        End Select

        ' Both strings are trimmed, so leading and trailing spaces are ignored, but the comparison
        ' is otherwise exact and case-sensitive.
        If Display.Text.Trim = MyFrase.Trim Then
            Approved(2) = True
            Dim MyMain As New FrmMain
            MyMain.Button3.Invalidate()
            Nuovo_Gioco = True
            WavFile = App_Path & "Files\Sounds\Bene\B_4.wav"
            MyWav.PlaySoundFile(WavFile)
            ' This blocks the UI thread for 2.5 seconds before the panel appears.
            System.Threading.Thread.Sleep(2500)

            With Panel3
                .Location = New Point(10, 10)
                .Width = 300
                .Height = 300
                .Show()
                ' DoEvents lets the panel paint itself first, so its own paint does not cover the
                ' image drawn next.
                Application.DoEvents()
            End With

            Dim Graph As Graphics
            Graph = Panel3.CreateGraphics
            Dim NomeMappa As String = App_Path & "Files\Images\Max_Appr.png"
            ' The image is stretched into 300x300 to match the panel size set above.
            Dim Rect As New RectangleF(0, 0, 300, 300)
            ' Using disposes both the stream and the image, which releases the file once drawing
            ' ends.
            Using Flusso As IO.Stream = IO.File.OpenRead(NomeMappa), Mappa As Image = Image.FromStream(Flusso)
                Graph.DrawImage(Mappa, Rect)
            End Using
            Graph.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Draws the text in black shifted one pixel down-right, then in white at the original
    ''' position, which gives a raised look on PictureBox6.
    ''' </summary>
    Private Sub Emboss(ByVal My_Text As String)
        Dim BackGround As String
        Dim Graphic As System.Drawing.Graphics
        Dim Black_Brush As System.Drawing.Brush = System.Drawing.Brushes.Black
        Dim Left_Font As Font
        Dim White_Brush As System.Drawing.Brush = System.Drawing.Brushes.White
        Dim x, y As Single
        Left_Font = New System.Drawing.Font("Times New Roman", 25, FontStyle.Regular)
        BackGround = App_Path & "Files\images\sfondo-1.jpg"

        Graphic = Me.PictureBox6.CreateGraphics()
        ' Clearing first removes the earlier text, so a shorter string leaves no leftover letters.
        Graphic.Clear(Color.Firebrick)

        Dim Areas As SizeF
        Areas = Graphic.MeasureString(My_Text, Left_Font)
        x = 20
        y = 20


        Graphic.DrawString(My_Text, Left_Font, Black_Brush, x + 1, y + 1)
        Graphic.DrawString(My_Text, Left_Font, White_Brush, x, y)

        Left_Font.Dispose()
        Graphic.Dispose()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' Only OK clears the typed text; Cancel leaves everything unchanged.
        If MsgBox("Questa operazione cancella tutte le frasi scritte nel Box?" & vbNewLine & "Procedere?", _
                 MsgBoxStyle.OKCancel, "Attenzione!") = MsgBoxResult.OK Then

            Dim mywav As New WinRes
            Dim WavFile As String = App_Path & "Files\Sounds\laser.wav"
            mywav.PlaySoundFile(WavFile)
            Display.ResetText()
            ' Redrawing with an empty string leaves just the cleared background.
            Emboss(Display.Text)

        Else
            Exit Sub
        End If

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim mywav As New WinRes
        Dim WavFile As String = App_Path & "Files\Sounds\laser.wav"
        mywav.PlaySoundFile(WavFile)
        ' The sound plays even when there is nothing to delete; this guard only stops Mid from
        ' getting a negative length.
        If Display.Text.Length > 0 Then
            ' This drops the last character, so "Ciao" becomes "Cia".
            Display.Text = Mid(Display.Text, 1, Display.Text.Length - 1)
            Emboss(Display.Text)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The current numeric code is turned into a character, e.g. 65 gives "A".
        CharAsci.Text = Chr(ByteCtl1.NumByte)
        Label8.Text = ByteCtl1.NumByte
    End Sub

    ''' <summary>
    ''' c is the index of the sentence chosen from the menu and starts at 0.
    ''' </summary>
    Dim c As Integer
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim Size As Integer = Frase.Length
        ' With five pieces, c goes 1, 2, 3 on successive clicks and then wraps to 0.
        If c < Size - 2 Then
            c += 1
        Else
            c = 0
        End If
        MyFrase = Frase(c)
        TextBox1.Text = MyFrase
        StepLevel = MyFrase.Length
        PicLevel.Refresh()
        livello = 0
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private WithEvents pdoc As New System.Drawing.Printing.PrintDocument

    Private WithEvents genDoc As New System.Drawing.Printing.PrintDocument
    'Printdocument object is used to generate a printer document

    Dim Report, GenReport, RepoFile As String

    Private Sub CreaReport()
        ' The report opens with the student name as returned by Norm_Name.
        Report = "Report sul Test -BitLandia * Tastiera - eseguito da " & _
                Norm_Name(Nome_Alunno) & "." & vbCrLf

        Report &= vbCrLf

        Report &= "Frase scritta: " & MyFrase & vbCrLf

        Report &= "Data: " & Microsoft.VisualBasic.Format(System.DateTime.Now, "d/M/yyyy") & "." & vbCrLf

        Report &= vbCrLf & "Tempo impiegato : " & minuti
        ' Singular or plural is chosen from the value, so 1 gives "minuto" and 0 or 2 gives
        ' "minuti".
        If minuti = 1 Then
            Report &= " minuto "
        Else
            Report &= " minuti "
        End If
        Report &= " e " & secondi
        If secondi = 1 Then
            Report &= " secondo. "
        Else
            Report &= " secondi. "
        End If

        Report &= vbCrLf

        Report &= vbCrLf

        ' GenReport collects every report of the session, but SalvaReport writes only the current
        ' Report.
        GenReport = GenReport & vbCrLf & Report & vbCrLf

        SalvaReport()

    End Sub

    Private Sub SalvaReport()

        ' One folder per day, named with the current culture's abbreviated month.
        Dim MySavedPath As String = App_Path & "Files\Report\" & Microsoft.VisualBasic.Format(System.DateTime.Now, _
                                                         "d MMM yy")
        RepoFile = MySavedPath & "\" & Norm_Name_File(Nome_Alunno) & ".txt"

        If System.IO.Directory.Exists(MySavedPath) = False Then
            System.IO.Directory.CreateDirectory(MySavedPath)
        End If

        Dim objWriter As System.IO.StreamWriter
        Try

            ' CreateText replaces any file already there, so a second test by the same student on
            ' the same day overwrites the first.
            objWriter = System.IO.File.CreateText(RepoFile)

            objWriter.Write(Report)
            objWriter.Flush()

        Catch ex As Exception
            MsgBox("File could not be created or written to." & vbCrLf & _
                   "Please verify that the filename is correct, " & _
                   "and that you have write permissions for the desired directory." & vbCrLf & vbCrLf & _
                   "Exception: " & ex.Message)
        Finally
            If Not objWriter Is Nothing Then
                objWriter.Close()
            End If
        End Try

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show("Il report di ciascuna prova viene salvato nella Directory Files\Report\giorno")
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Editing this box changes the target sentence directly and resets the gauge, but the text
        ' already typed is kept.
        MyFrase = TextBox1.Text
        StepLevel = MyFrase.Length
        PicLevel.Refresh()
        livello = 0
    End Sub

End Class
