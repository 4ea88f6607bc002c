' Runs a shopping game in which the player pays for a randomly priced object with banknotes worth
' 1, 2, 4, 8, 16 and 32, each usable once per attempt. Load parses the object list into image
' names and price ranges. Button2 alternates between drawing a new object and price (caption
' Nuovo) and checking the composed total (caption Verifica), steered by the shared nuovo flag.
' Each banknote click adds its value to TuoPrezzo, draws the note into the next of six slots on
' PictDest and lights its indicator, while abilita and Re_Start undo that state. Correct answers
' raise livello and the level bar until Num_Acqui is reached.
Imports System.Runtime.InteropServices

Public Class FormBanco
    ''' <summary>
    ''' Six destination slots on PictDest, laid out in two rows of three, and the note images placed
    ''' in them in click order.
    ''' </summary>
    Dim rec(5) As RectangleF
    Dim img(5) As Bitmap
    '
    Dim TuoPrezzo As Integer
    Dim DaiRiga() As String
    Dim SpellRiga() As String

    ''' <summary>
    ''' Parallel tables filled from dati.txt: entry r holds the image file name and the lower and
    ''' upper price bounds of object r, with room for 26 objects.
    ''' </summary>
    Dim DaiImage(25) As String
    Dim DaiMin(25) As Integer
    Dim DaiMax(25) As Integer

    Dim Valore_Banconota As Integer
    ''' <summary>
    ''' gia_fatto(j) marks banknote j as already spent in the current attempt, and daiTag(j) is its
    ''' value, so tag 3 is worth 8.
    ''' </summary>
    Dim gia_fatto(5) As Boolean
    Dim daiTag() As Integer = {1, 2, 4, 8, 16, 32}  'Valore tag 
    Dim esatte As Integer '
    Dim TuoTempo As New DaiTempo
    Dim PartitaIniziata As Boolean
    Dim minuti As Integer
    Dim secondi As Integer
    Dim N_Point As PointF
    Const Num_Acqui = 20
    Dim M_Font As Font = New Font("Comics Sans MS", 14, FontStyle.Regular, GraphicsUnit.Point)
    Dim starting As Boolean

    Dim Price As Integer
    Dim MyRand As New Random
    Dim Im As Image
    Const CtrlMask As Byte = 8

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Starts a whole new game: clears the level bar and both counters, and sets nuovo so the next
    ''' Button2 click draws a new object.
    ''' </summary>
    Private Sub NuovaPartita()
        Dim g As Graphics = PicLevel.CreateGraphics
        g.Clear(PicLevel.BackColor)
        g.Dispose()

        errate = 0
        esatte = 0
        livello = 0
        EsatteLbl.Text = esatte.ToString
        ErrateLbl.Text = errate.ToString
        starting = True
        PartitaIniziata = False
        nuovo = True

    End Sub
    Private Sub FormBanco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As String
        Dim strmRdr As System.IO.StreamReader
        starting = True
        Dim r As Integer
        Dim PFileName As String = App_Path & "Files\Images\Oggetti\dati.txt"


        ' The Finally block releases the reader on both the success and the failure path.
        Try
            strmRdr = System.IO.File.OpenText(PFileName)
            s = strmRdr.ReadToEnd
        Catch exp As Exception
            MsgBox("File could not be opened or read." _
                        & System.Environment.NewLine _
                        & "Please verify that the filename is correct, and that you have read " _
                        & "permissions for the desired directory." _
                        & System.Environment.NewLine _
                        & System.Environment.NewLine _
                        & "Exception: " & exp.Message)
            ' Without the objects and their prices there is nothing to buy, so the form closes.
            Close()
            Exit Sub
        Finally
            If Not strmRdr Is Nothing Then
                strmRdr.Close()
            End If
        End Try

        ' Keeps the design-time picture of PicPrice so it can be redrawn under each new price.
        Im = PicPrice.Image
        PictDest.AllowDrop = True
        ' Records are separated by # and fields by §: image name, minimum, maximum. The loop stops
        ' at Length - 2, so text after the last # is not parsed; a file with three records ending
        ' in # splits into four pieces and r runs 0 to 2.
        DaiRiga = s.Split("#")
        For r = 0 To DaiRiga.Length - 2
            SpellRiga = DaiRiga(r).Split("§")
            DaiMin(r) = Val(SpellRiga(1))
            DaiMax(r) = Val(SpellRiga(2))
            DaiImage(r) = SpellRiga(0).Trim
        Next
        errate = 0
        esatte = 0
        EsatteLbl.Text = esatte.ToString
        ErrateLbl.Text = errate.ToString
        nuovo = True
        Button2.Text = "Nuovo"
        Button2.Refresh()

        abilita()

    End Sub
    ''' <summary>
    ''' Re-enables every PictureBox directly on the form, resets the six indicators to the Spento
    ''' image and frees all banknotes for reuse.
    ''' </summary>
    Private Sub abilita()
        Dim myControl As Control
        Dim Path As String
        For Each myControl In Controls
            If TypeOf myControl Is PictureBox Then myControl.Enabled = True
        Next

        Path = App_Path & "Files\Images\Spento.gif"
        Pic1.Image = Image.FromStream(IO.File.OpenRead(Path))
        Pic2.Image = Image.FromStream(IO.File.OpenRead(Path))
        Pic4.Image = Image.FromStream(IO.File.OpenRead(Path))
        Pic8.Image = Image.FromStream(IO.File.OpenRead(Path))
        Pic16.Image = Image.FromStream(IO.File.OpenRead(Path))
        Pic32.Image = Image.FromStream(IO.File.OpenRead(Path))

        Dim k As Integer
        For k = 0 To 5
            gia_fatto(k) = False
        Next


    End Sub
    ''' <summary>
    ''' Clears the current attempt (slot counter, composed total and drawn notes) before a new
    ''' object is shown.
    ''' </summary>
    Private Sub Re_Start()

        cont = 0
        TuoPrezzo = 0
        Valore_Banconota = 0
        PictDest.Refresh()
        abilita()
        Dim k As Integer
        For k = 0 To 5
            gia_fatto(k) = False
        Next


    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                                            Handles Button2.Click
        Dim Indice As Integer
        Dim g As Graphics
        ' After Num_Acqui correct purchases the button no longer starts rounds; it shows the award
        ' image on Panel3 and sets Approved(1).
        If livello >= Num_Acqui Then
            Dim PlayStop As New WinRes()
            Dim percorso As String = App_Path & "Files\Sounds\Bene\B_4.wav"
            PlayStop.PlaySoundFile(percorso)
            Threading.Thread.Sleep(500)
            With Panel3
                .Location = New Point(10, 10)
                .Width = 300
                .Height = 300
                .Show()
                Application.DoEvents()
            End With
            g = Panel3.CreateGraphics
            Dim P1 As String = App_Path & "Files\Images\Max_Appr.png"
            Dim rec1 As New RectangleF(0, 0, 300, 300)
            Using Flusso As IO.Stream = IO.File.OpenRead(P1), Premio As Image = Image.FromStream(Flusso)
                g.DrawImage(Premio, rec1)
            End Using
            g.Dispose()
            Approved(1) = True
            Dim f As New FrmMain
            f.Button2.Invalidate()


            Exit Sub
        End If


        ' Nuovo phase: pick a random object and price, show them, then switch the button to
        ' Verifica.
        If nuovo Then
            Dim PlayStop0 As New WinRes()
            Dim percorso0 As String = App_Path & "Files\Sounds\Plugin.wav"
            PlayStop0.PlaySoundFile(percorso0)

            Re_Start()
            ' Random.Next excludes its upper bound, so Indice spans 0 to DaiRiga.Length - 2, the
            ' records parsed at load, and Price spans DaiMin up to DaiMax - 1; with bounds 10 and
            ' 20 the price is 10 to 19.
            Indice = MyRand.Next(DaiRiga.Length - 1)
            Price = MyRand.Next(DaiMin(Indice), DaiMax(Indice))
            Oggetto_da_acquistare.Image = Image.FromStream(IO.File.OpenRead(App_Path & "Files\Images\Oggetti\" & DaiImage(Indice)))


            Dim gr As Graphics = PicPrice.CreateGraphics
            gr.Clear(Me.BackColor)
            Dim rec1 As New RectangleF(0, 0, PicPrice.Width, PicPrice.Height)
            gr.DrawImage(Im, rec1)

            Dim M_Font As Font = New Font("Comics Sans MS", 18, FontStyle.Italic, GraphicsUnit.Point)
            gr.DrawString(Price.ToString & " §", M_Font, _
                                                       Brushes.Blue, PicPrice.Width \ 2 - 30, PicPrice.Height \ 2 - 15)
            M_Font.Dispose()
            gr.Dispose()
            nuovo = False
            Button2.Text = "Verifica"
            Button2.Refresh()

            Exit Sub
        End If
        ' Checking with no notes placed does nothing, so an empty answer is not counted as wrong.
        If TuoPrezzo = 0 Then Exit Sub
        Dim Grad, p As Integer
        ' Height of one step of the level bar; with a 200-pixel PicLevel each correct answer adds
        ' 10 pixels.
        Grad = PicLevel.Height / Num_Acqui
        If TuoPrezzo = Price Then
            esatte = esatte + 1
            EsatteLbl.Text = esatte.ToString
            Dim PlayStop1 As New WinRes()
            p = MyRand.Next(1, 5)
            Dim percorso1 As String = App_Path & "Files\Sounds\Bene\B_" & _
                                                      p.ToString & ".wav"
            PlayStop1.PlaySoundFile(percorso1)
            Dim Messaggio As String = "Esatto!"
            livello = livello + 1

            Dim gg As Graphics = PicLevel.CreateGraphics
            ' The fill starts at Height - Grad * livello and runs down, so at level 3 with Grad 10
            ' in a 200-pixel box it begins at y = 170.
            Dim rec1 As New Rectangle(0, PicLevel.Height - Grad * livello, PicLevel.Width, PicLevel.Height)
            Dim G1 As New Drawing2D.LinearGradientBrush( _
                        New Point(0, PicLevel.Height), New Point(0, 0), _
                        Color.Blue, Color.Cyan)
            gg.FillRectangle(G1, rec1)
            G1.Dispose()
            gg.Dispose()
            ' The round is over, so the next click draws a new object.
            nuovo = True
            Button2.Text = "Nuovo"
            Button2.Refresh()

        Else
            errate = errate + 1
            ErrateLbl.Text = errate.ToString


            Dim PlayStop1 As New WinRes()
            Dim numero As Integer = MyRand.Next(1, 6)
            Dim percorso1 As String = App_Path & "Files\Sounds\Male\M_" & _
                                                     numero.ToString & ".wav"
            PlayStop1.PlaySoundFile(percorso1)
            ' A wrong total keeps the same object and price but discards all placed notes so the
            ' player can retry.
            cont = 0
            PictDest.Refresh()
            TuoPrezzo = 0
            abilita()
        End If
    End Sub

    ''' <summary>
    ''' Shared round state: cont is the next free slot, nuovo says whether Button2 starts a round or
    ''' checks one, and livello counts correct purchases toward Num_Acqui.
    ''' </summary>
    Dim cont As Integer
    Dim nuovo As Boolean
    Dim livello As Integer

    ''' <summary>
    ''' Shared handler for all six banknotes; each picture's Tag is its index 0 to 5 into daiTag and
    ''' gia_fatto, and selects its indicator below.
    ''' </summary>
    Private Sub Banconota_da_32_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles Banconota_da_32.Click, Banconota_da_1.Click, Banconota_da_2.Click, Banconota_da_4.Click, _
                                Banconota_da_8.Click, Banconota_da16.Click
        Dim j As Integer
        j = Val(sender.tag)

        ' Each note counts once per attempt; because the values are powers of two, any total from
        ' 1 to 63 has exactly one combination, for example 13 = 8 + 4 + 1.
        If gia_fatto(j) = True Then Exit Sub
        Valore_Banconota = daiTag(j)

        TuoPrezzo = TuoPrezzo + Valore_Banconota

        Dim x As PictureBox
        x = sender
        img(cont) = x.Image

        Dim k, j1, l As Integer

        ' Builds the six slot rectangles row by row: slot k sits in column k mod 3 and row k \ 3,
        ' inset 5 pixels; with 60x40 notes, slot 4 starts at (65, 45) and is 48x32.
        For j1 = 0 To 1
            For l = 0 To 2
                rec(k) = New RectangleF(Banconota_da_1.Width * l + 5, _
                                        Banconota_da_1.Height * j1 + 5, _
                                        Banconota_da_1.Width - 12, _
                                        Banconota_da_1.Height - 8)
                k = k + 1
            Next
        Next


        Dim rect1 As New RectangleF(0, 0, Banconota_da_1.Width - 12, _
                                Banconota_da_1.Height - 8)

        ' Drawing goes straight onto the control surface, not into its Image, so a later
        ' PictDest.Refresh wipes the placed notes.
        Dim g As Graphics = PictDest.CreateGraphics

        g.DrawImage(img(cont), rec(cont))
        g.Dispose()
        gia_fatto(j) = True

        ' cont stays within 0 to 5, since each of the six notes can be placed only once before a
        ' reset sets it back to 0.
        cont = cont + 1
        Dim Path As String = App_Path & "Files\Images\Acceso.gif"
        ' Lights the indicator matching the note's Tag.
        Select Case sender.tag
            Case 5
                Pic32.Image = Image.FromStream(IO.File.OpenRead(Path))
            Case 4
                Pic16.Image = Image.FromStream(IO.File.OpenRead(Path))
            Case 3
                Pic8.Image = Image.FromStream(IO.File.OpenRead(Path))
            Case 2
                Pic4.Image = Image.FromStream(IO.File.OpenRead(Path))
            Case 1
                Pic2.Image = Image.FromStream(IO.File.OpenRead(Path))
            Case 0
                Pic1.Image = Image.FromStream(IO.File.OpenRead(Path))
        End Select

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim PlayStop As New WinRes()
        Dim percorso As String = App_Path & "Files\Sounds\laser.wav"
        PlayStop.PlaySoundFile(percorso)
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Close()
    End Sub
    ''' <summary>
    ''' Clicking the destination area takes back all placed notes without counting an error.
    ''' </summary>
    Private Sub PictDest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictDest.Click
        cont = 0
        TuoPrezzo = 0
        Valore_Banconota = 0
        PictDest.Refresh()
        abilita()
    End Sub

    Private Sub NuovaGiocata()
        NuovaPartita()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        NuovaGiocata()
    End Sub


End Class
