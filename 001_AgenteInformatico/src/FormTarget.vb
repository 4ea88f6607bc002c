' Runs a memory game with eight targets. On the first button click the form shows eight distinct
' random words from Targets.txt in a coloured list, then displays which one to pick. Three
' pictures light up as the bits of a target number. Clicks on the same button then alternate
' between CONFERMA, which checks the selected row against NumTarget, and NUOVO, which calls Nuovo
' for the next target. The state is shared through cont, ArrayNum, esatto and errato. After eight
' correct picks the score is judged by the error count, and Nuovogioco resets the counters for a
' new round.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class FormTarget
    ''' <summary>
    ''' Every word read from Targets.txt. The list needs at least eight of them, or the loop that
    ''' draws distinct indices never ends.
    ''' </summary>
    Private Target() As String
    Dim Obiettivi As String
    Dim M_String As String
    Dim NumTarget As Integer
    ''' <summary>
    ''' Becomes True once the list has been filled. After that, every Button1 click goes to the
    ''' CONFERMA/NUOVO branch instead of filling the list again.
    ''' </summary>
    Private startBool As Boolean = False
    ''' <summary>
    ''' True while the form waits for a NUOVO click to issue the next target, and False while it
    ''' waits for a selection to confirm.
    ''' </summary>
    Dim nuevo As Boolean = False
    Dim esatto As Integer
    ''' <summary>
    ''' Tells Nuovo to draw a new order of targets. It is cleared once the order is drawn and set
    ''' again by Load and Nuovogioco.
    ''' </summary>
    Dim DaiNuovoBool As Boolean
    ''' <summary>
    ''' Position in ArrayNum of the next target to issue. Nuovo reads ArrayNum(cont) and then
    ''' increments it.
    ''' </summary>
    Dim cont As Integer
    ''' <summary>
    ''' A random order of the row indices 0 to 7, each appearing once, so every row becomes the
    ''' target exactly once per game.
    ''' </summary>
    Dim ArrayNum(7) As Integer
    Dim Report As String
    Dim GenReport As String
    Dim RepoFile As String
    Dim WithEvents pdoc As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument
    Private WithEvents genDoc As PrintDocument = New PrintDocument

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ' utilizzo listbox.drawitem per scrivere in colori
    Private Sub listBox1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        e.DrawBackground()
        Dim br As Brush

        ' assegna i colori specificati a ogni voce della
        ' casella di riepilogo
        Select Case e.Index
            ' The colour follows the row position, not the word, so rows 0 to 7 keep the same
            ' colours whatever words are drawn.
            Case 0
                br = Brushes.Red
            Case 1
                br = Brushes.DarkViolet
            Case 2
                br = Brushes.Tomato
            Case 3
                br = Brushes.DarkRed
            Case 4
                br = Brushes.DeepSkyBlue
            Case 5
                br = Brushes.SteelBlue
            Case 6
                br = Brushes.DarkMagenta
            Case 7
                br = Brushes.DarkGoldenrod
        End Select

        ' disegna la stringa appropriata
        e.Graphics.DrawString(ListBox1.Items(e.Index), e.Font, br, _
                New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, _
                e.Bounds.Height))
        e.DrawFocusRectangle()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Randomize()

        ' First click: fill the list. Later clicks check a selection or issue a new target,
        ' depending on nuevo.
        If startBool = False Then
            Dim Dest As String = App_Path & "Files\Images\"
            Dim num As Integer
            Dim i As Integer
            ListBox1.Show()
            M_String = "Stai ricevendo l'elenco degli obiettivi ..."
            MonitorLbl.Text = M_String
            MonitorLbl.Refresh()
            ' Nuovo runs before the list is filled, so the first target is already chosen and its
            ' pictures are set while the words appear.
            Nuovo()
            num = Target.Length
            ' A VB array declared with bound num has num+1 slots, which covers every index that
            ' MyRand.Next(Target.Length) can return.
            Dim UsedNum(num) As Integer
            Dim wavRes As WinRes
            Dim PlayFile As String
            For i = 0 To Target.Length - 1
                UsedNum(i) = 0
            Next
            ListBox1.DrawMode = DrawMode.OwnerDrawFixed

            For i = 0 To 7
                Dim NumRandom As Integer

                ' Indices are drawn again until an unused one comes up, so the eight rows hold
                ' eight different words.
                Do
                    NumRandom = MyRand.Next(Target.Length)
                Loop While UsedNum(NumRandom) = 1
                UsedNum(NumRandom) = 1
                System.Threading.Thread.Sleep(850)
                wavRes = New WinRes
                PlayFile = App_Path & "Files\Sounds\ping3.wav"
                wavRes.PlaySoundFile(PlayFile)
                ListBox1.Refresh()
                ' Each row gets its index as a prefix, such as "3-word". The confirm branch relies
                ' on this prefix being exactly two characters.
                ListBox1.Items.Add(i.ToString & "-" & Target(NumRandom))
                ListBox1.Update()
                If i = 3 Then
                    M_String = "Devi ricostruire l'ordine esatto dei tuoi spostamenti ..."
                    MonitorLbl.Text = M_String
                    MonitorLbl.Refresh()
                End If
                If i = 7 Then
                    PicTablets.Show()
                    M_String = "Il Display ti mostra il numero dell'obiettivo." & vbCrLf & "Selezionalo e poi conferma ..."
                    MonitorLbl.Text = M_String
                    MonitorLbl.Refresh()
                End If
            Next
            startBool = True

            Button1.Text = "CONFERMA"
            ' The button stays disabled until the mouse leaves the list, where ListBox1_MouseLeave
            ' turns it back on.
            Me.Button1.Enabled = False
        Else
            If Not nuevo Then
                Dim SelStr As String
                ' NumTarget is the row index that Nuovo shows in binary through the pictures. For
                ' example, PicAc1 and PicAc4 visible means 1+4, so row 5 is the right answer.
                If ListBox1.SelectedIndex = NumTarget Then
                    SelStr = ListBox1.SelectedItem
                    ' Mid$ is 1-based, so starting at 3 drops the "n-" prefix and keeps only the
                    ' word.
                    SelStr = Mid$(SelStr, 3)
                    Obiettivi = Obiettivi & SelStr & vbCrLf
                    Dim g As Graphics = Panel1.CreateGraphics
                    g.Clear(Panel1.BackColor)
                    Using Carattere As New Font("Arial", 16, FontStyle.Regular, GraphicsUnit.Point)
                        g.DrawString(Obiettivi, Carattere, Brushes.Blue, 5, 15)
                    End Using
                    g.Dispose()
                    esatto += 1
                    Dim wavRis As WinRes
                    wavRis = New WinRes
                    ' The upper bound of Next is exclusive, so this picks among B_1 to B_4.
                    Dim RandNum As Integer = MyRand.Next(1, 5)
                    Dim File As String = App_Path & "Files\Sounds\Bene\B_" & RandNum.ToString & ".wav"
                    wavRis.PlaySoundFile(File)
                    ' The bar grows by one seventh of the width for each correct pick. With a
                    ' width of 140, each pick adds 20 pixels.
                    Dim rect As Rectangle = New Rectangle(0, 0, PicLevel.Width / 7 * esatto, PicLevel.Height)
                    g = PicLevel.CreateGraphics
                    Dim sfumat As New LinearGradientBrush(New Point(0, PicLevel.Width), New Point(0, 0), Color.Red, Color.LightSalmon)
                    g.FillRectangle(sfumat, rect)
                    sfumat.Dispose()
                    g.Dispose()
                    nuevo = True
                    Button1.Text = "NUOVO"

                    M_String = "Clic per nuovo obiettivo ..."
                    MonitorLbl.Text = M_String
                    MonitorLbl.Refresh()

                Else
                    errato += 1
                    Dim wavres As WinRes
                    wavres = New WinRes
                    ' Picks among M_1 to M_5.
                    Dim RanNum As Integer = MyRand.Next(1, 6)
                    Dim wavFile As String = App_Path & "Files\Sounds\Male\M_" & RanNum.ToString & ".wav"
                    wavres.PlaySoundFile(wavFile)
                    ' Leaves nuevo False and NumTarget unchanged, so the player can try the same
                    ' target again, and the completion check is skipped.
                    Exit Sub
                End If

                If esatto >= 8 Then
                    PicAc1.Hide()
                    PicAc2.Hide()
                    PicAc4.Hide()
                    Me.Button1.Enabled = False

                    ' errato counts all wrong picks over the eight targets: 0 and 1 pass, 2 and 3
                    ' get the advice to repeat, anything above 3 falls to Case Else.
                    Select Case errato
                        Case 0
                            M_String = "Complimenti, hai superato la prova da vero campione!"
                            MonitorLbl.Text = M_String
                            Dim wavRes As WinRes
                            wavRes = New WinRes
                            Dim wavfile As String = App_Path & "Files\Sounds\Bene\B_4.wav"
                            wavRes.PlaySoundFile(wavfile)
                            System.Threading.Thread.Sleep(2500)
                            With Panel3
                                .Location = New Point(10, 10)
                                .Width = 250
                                .Height = 250
                                .Show()
                                ' Lets the panel paint itself before drawing on it directly.
                                ' Otherwise its own paint could erase the image.
                                Application.DoEvents()
                            End With
                            Dim g As Graphics = Panel3.CreateGraphics
                            Dim strPath As String = App_Path & "Files\Images\Max_Appr.png"
                            Dim rectang As New RectangleF(0, 0, 230, 230)
                            ' The image is loaded from a stream in a Using block, so the file is
                            ' closed as soon as the image has been drawn.
                            Using Flusso As Stream = IO.File.OpenRead(strPath), Premio As Image = Image.FromStream(Flusso)
                                g.DrawImage(Premio, rectang)
                            End Using
                            g.Dispose()
                            Approved(0) = True
                            Dim prova As FrmMain = New FrmMain
                            prova.Button1.Invalidate()
                        Case 1
                            M_String = "Hai superato la prova con qualche incertezza!"
                            MonitorLbl.Text = M_String
                            Dim wavRes As WinRes
                            wavRes = New WinRes
                            Dim wavfile As String = App_Path & "Files\Sounds\Bene\B_4.wav"
                            wavRes.PlaySoundFile(wavfile)
                            System.Threading.Thread.Sleep(2500)
                            With Panel3
                                .Location = New Point(0, 0)
                                .Width = 250
                                .Height = 250
                                .Show()
                                Application.DoEvents()
                            End With
                            Dim g As Graphics = Panel3.CreateGraphics
                            Dim strPath As String = App_Path & "Files\Images\Max_Appr.png"
                            Dim rectang As New RectangleF(0, 0, 230, 230)
                            Using Flusso As Stream = IO.File.OpenRead(strPath), Premio As Image = Image.FromStream(Flusso)
                                g.DrawImage(Premio, rectang)
                            End Using
                            g.Dispose()
                            Approved(0) = True
                            Dim prova As FrmMain = New FrmMain
                            prova.Button1.Invalidate()

                        Case 2, 3
                            M_String = "Hai superato la prova, ma ti consiglio di ripeterla  ..."
                            MonitorLbl.Text = M_String
                        Case Else
                            M_String = "Non è andata proprio bene ..." & vbCrLf & "Ripeti la prova con maggiore concentrazione."
                            MonitorLbl.Text = M_String
                    End Select

                End If

            Else
                ' Disabled until the mouse leaves the list, which stops a second click from
                ' skipping a target before one is selected.
                Me.Button1.Enabled = False
                Dim Wav As WinRes
                Wav = New WinRes
                Dim Fil As String = App_Path & "Files\Sounds\legno.wav"
                Wav.PlaySoundFile(Fil)

                ' Nuovo moves cont on to the next value in ArrayNum and shows its bit pictures.
                Nuovo()
                nuevo = False
                Button1.Text = "CONFERMA"
                M_String = "Seleziona il nuovo obiettivo."
                MonitorLbl.Text = M_String
                MonitorLbl.Refresh()
            End If
        End If
    End Sub

    Private Sub FormTarget_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DaiNuovoBool = True
        ' The word list is read whole at load time. If the file is missing, the StreamReader
        ' constructor throws before the form finishes loading.
        Dim startPath As String = App_Path & "Files\Targets.txt"
        Dim AllText As String
        Dim TBegin As StreamReader
        TBegin = New StreamReader(startPath)
        AllText = TBegin.ReadToEnd()
        TBegin.Close()
        ' With no separators Split breaks on every whitespace character. Each word becomes its
        ' own entry, and the empty entries that adjacent separators or a final line break give
        ' are dropped.
        Target = AllText.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)

        Me.PicTablets.Hide()
        Me.ListBox1.Hide()
        M_String = "Quando sei pronto fai clic sul pulsante e attendi istruzioni ..."

        MonitorLbl.Text = M_String

        ' Resets the error count and the target position for the first game.
        errato = 0
        cont = 0
        PicAc1.Hide()
        PicAc2.Hide()
        PicAc4.Hide()

    End Sub

    ''' <summary>
    ''' Draws a random order of the eight row indices once per game. On each call it takes the next
    ''' value as NumTarget and shows it in binary: PicAc1 is worth 1, PicAc2 is worth 2 and PicAc4
    ''' is worth 4. Value 0 leaves all three pictures hidden, and value 7 shows all three.
    ''' </summary>
    Private Sub Nuovo()

        ' The pictures of the previous target are hidden first, so only the bits of the new value
        ' stay visible.
        PicAc1.Hide()
        PicAc2.Hide()
        PicAc4.Hide()

        Dim i As Integer
        Dim ArrayNumber(7) As Integer
        Dim Dest As String
        Dim NumRan As Integer

        Randomize()
        If DaiNuovoBool = True Then
            For i = 0 To 7
                ArrayNumber(i) = 0
            Next

            For i = 0 To 7
                ' Draws again until an unused index comes up, which builds a permutation of 0 to 7
                ' in ArrayNum.
                Do
                    NumRan = MyRand.Next(8)
                Loop While ArrayNumber(NumRan) = 1
                ArrayNumber(NumRan) = 1
                ArrayNum(i) = NumRan

            Next
            DaiNuovoBool = False
        End If
        Dest = App_Path & "Files\Images\"


        NumTarget = ArrayNum(cont)

        Select Case NumTarget

            Case 1
                PicAc1.Show()
            Case 2
                PicAc2.Show()
            Case 3
                PicAc1.Show()
                PicAc2.Show()
            Case 4
                PicAc4.Show()
            Case 5
                PicAc1.Show()
                PicAc4.Show()
            Case 6
                PicAc2.Show()
                PicAc4.Show()
            Case 7
                PicAc1.Show()
                PicAc2.Show()
                PicAc4.Show()
        End Select

        cont += 1

        ' Clears the old selection so that a confirm click has to refer to a new choice.
        ListBox1.ClearSelected()

        M_String = "Ora devi procedere con una nuova selezione"
        MonitorLbl.Text = M_String

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' The width grows with cont in whole steps of Width/50. For example, a width of 500 gives
        ' 10 pixels per step, so a cont of 3 fills 30.
        Dim rect As Rectangle = New Rectangle(0, 0, CInt(PicLevel.Width / 50) * cont, PicLevel.Height)
        Dim g As Graphics = PicLevel.CreateGraphics
        Dim sfumat As New LinearGradientBrush(New Point(0, PicLevel.Width), New Point(0, 0), Color.Red, Color.LightSalmon)

        g.FillRectangle(sfumat, rect)

    End Sub

    Private Sub ListBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.MouseLeave
        ' Once all eight targets are found the button stays off until a new game.
        Button1.Enabled = esatto < 8
    End Sub

    ''' <summary>
    ''' Starts a new round with the same eight words still in the list. Only the order of targets is
    ''' drawn again at the next Nuovo call, because DaiNuovoBool is set.
    ''' </summary>
    Private Sub Nuovogioco()
        DaiNuovoBool = True
        cont = 0
        esatto = 0
        errato = 0
        Dim g As Graphics = PicLevel.CreateGraphics
        ' Erases the progress bar and the list of confirmed words, which were painted directly and
        ' are not redrawn on their own.
        g.Clear(Me.PicLevel.BackColor)
        g.Dispose()
        Button1.Enabled = True
        Button1.Text = "NUOVO"
        ' Once the list is filled, the button labelled NUOVO issues the first target of the game.
        If startBool Then nuevo = True
        Obiettivi = ""
        Dim g1 As Graphics = Panel1.CreateGraphics
        g1.Clear(Panel1.BackColor)
        g1.Dispose()

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Nuovogioco()

    End Sub

    Private Sub CreaReport()
        ' If the dialog is left at its default, the report is filed under "Anonimo".
        Nome_Alunno = InputBox("Scrivi nome e cognome", "Come ti chiami?", "Anonimo")
        Report = "Report sul Test -BitLandia * Target - eseguito da " & Norm_Name(Nome_Alunno) & "." & vbCrLf
        Report = Report & vbCrLf 'due accapo
        Report = Report & "Numero degli obiettivi raggiunti: " & esatto.ToString & "." & vbCrLf
        Report = Report & vbCrLf 'due accapo
        Report = Report & vbCrLf 'doppio accapo
        If errato > 0 Then
            Report = Report & Norm_Name(Nome_Alunno) & " ha commesso " & errato.ToString & " errori."
        Else
            Report = Report & Norm_Name(Nome_Alunno) & " non ha commesso alcun errore!" & vbCrLf

        End If

        ' GenReport collects every report made while the form is open. SalvaReport writes only the
        ' latest one.
        GenReport = GenReport & vbCrLf & Report & vbCrLf
        SalvaReport()
    End Sub
    Private Sub SalvaReport()

        ' One folder per day, named from the date in "d MMM yy" format, so the month abbreviation
        ' follows the current culture.
        Dim DirName As String = App_Path & "Files\Report\" & Format(Date.Now, "d MMM yy")

        ' File.CreateText overwrites an existing file, so a second report with the same name on
        ' the same day replaces the first.
        RepoFile = DirName & "\" & Norm_Name_File(Nome_Alunno) & ".txt"
        Dim repo As StreamWriter
        If Not Directory.Exists(DirName) Then
            Directory.CreateDirectory(DirName)
        End If
        Try
            ' If CreateText throws, repo stays Nothing, which is why Finally checks it before
            ' closing.
            repo = File.CreateText(RepoFile)
            'Write a line of text to the file
            repo.Write(Report)
            repo.Flush()

        Catch ex As Exception
            ' Errors are shown to the user instead of being raised, so the form keeps running
            ' after a failed save.
            MsgBox("File could not be created or written to." & vbCrLf & "Please verify that the filename is correct, and that you have write permissions for the desired directory." & vbCrLf & vbCrLf & "Exception: " & ex.Message)
        Finally
            If Not (repo Is Nothing) Then
                repo.Close()
            End If
        End Try
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Refers to the same per-day folder that SalvaReport builds.
        MessageBox.Show("Il report di ciascuna prova viene salvato nella Directory Files\Report\giorno")

    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closing the form ends the game. No report is written here.
        Me.Close()
    End Sub
End Class
