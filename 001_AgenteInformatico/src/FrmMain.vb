' Runs the main menu of a four-part test, records elapsed time and results, and writes a text
' report per student. Buttons 1 to 4 each open one test form modally. The Paint handler of each
' button draws an approval badge when that test's flag in the shared Approved array is set.
' ReStart, called on load and by MenuItem5, clears the flags and starts the timer. MenuItem3 stops
' the timer and copies minutes and seconds into fields before CreaReport reads them; CreaReport
' then builds the report and hands it to SalvaReport.
Imports System.IO
Partial Public Class FrmMain

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' ReStart starts this timer, and MenuItem3 stops it and reads its minutes and seconds.
    ''' </summary>
    Private TuoTempo As New DaiTempo
    ''' <summary>
    ''' These stay 0 until MenuItem3 copies them from TuoTempo, so they must be set before
    ''' CreaReport runs.
    ''' </summary>
    Private minuti, secondi As Integer
    Private report_datum As Boolean
    ''' <summary>
    ''' Report holds only the latest report and is rebuilt on each call. GenReport keeps every
    ''' report of the session, each separated by blank lines.
    ''' </summary>
    Private Report, GenReport As String
    Private RepoFile As String

    ''' <summary>
    ''' End stops the whole program at once, not just this form.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        End
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the test form closes; the result of the test is read later from the
    ''' shared module fields.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim miaForm As New FormTarget
        miaForm.ShowDialog()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim miaform As New FormBanco
        miaForm.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim miaform As New Form4
        miaform.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim miaform As New FrmCifra
        miaform.ShowDialog()
    End Sub

    ''' <summary>
    ''' Approved has indices 0 to 3, one per test, so this clears every flag before the timer
    ''' restarts.
    ''' </summary>
    Private Sub ReStart()
        Dim i As Integer
        For i = 0 To 3
            Approved(i) = False
        Next
        TuoTempo.StartTimer()
    End Sub


    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReStart()
    End Sub

    Private Sub CreaReport()
        report_datum = True
        ' InputBox returns an empty string on Cancel, so cancelling asks again; the loop exits
        ' only with a name other than the default.
        While Nome_Alunno = "Anonimo" Or Nome_Alunno = ""
            Nome_Alunno = InputBox("Scrivi Nome e Cognome", "Come ti chiami?", "Anonimo")
        End While


        ' Norm_Name capitalises each word and leaves a trailing space, so "mario ROSSI" becomes
        ' "Mario Rossi ".
        Report = "Report sul Test -Agente Informatico - eseguito da " & Norm_Name(Nome_Alunno) & "." & vbCrLf
        Report = Report & vbCrLf
        Report = Report & "Data: " & Format(DateTime.Now, "d/M/yyyy") & "." & vbCrLf
        Report = Report & vbCrLf & "Tempo impiegato : " & minuti
        ' Chooses singular only for exactly 1, so 0 and 2 both give the plural.
        If minuti = 1 Then
            Report = Report & " minuto "
        Else
            Report = Report & " minuti "
        End If
        Report = Report & " e " & secondi
        If secondi = 1 Then
            Report = Report & " secondo. "
        Else
            Report = Report & " secondi. "
        End If

        Report = Report & vbCrLf
        Report = Report & vbCrLf

        ' The first test reports only whether errato is zero; the second test prints the errate
        ' count itself.
        If Approved(0) Then
            Report = Report & Norm_Name(Nome_Alunno) & " ha eseguito la prova degli obiettivi"
            If errato = 0 Then
                Report = Report & " senza commettere alun errore!" & vbCrLf
            Else
                Report = Report & " con qualche incertezza" & vbCrLf
            End If
        Else
            Report = Report & Norm_Name(Nome_Alunno) & "Non ha eseguito la prova degli obiettivi." & vbCrLf
        End If

        If Approved(1) Then
            Report = Report & "Ha eseguito la  prova delle Banconote"
            If errate = 0 Then
                Report = Report & " senza commettere alun errore!" & vbCrLf
            Else
                Report = Report & " commettendo " & errate & " errori." & vbCrLf
            End If
        Else
            Report = Report & "Non ha eseguito la  prova delle Banconote" & vbCrLf
        End If

        If Approved(2) Then
            Report = Report & Norm_Name(Nome_Alunno) & " ha eseguito la prova della macchina da scrivere." & vbCrLf
            ' MyFrase and ParolaCifrata are shared module strings filled by the test forms and
            ' printed as they are.
            Report = Report & "Frase scritta: " & MyFrase & vbCrLf
        Else
            Report = Report & Norm_Name(Nome_Alunno) & "Non ha eseguito la prova della macchina da scrivere." & vbCrLf
        End If


        If Approved(3) Then
            Report = Report & "Ha eseguito la  prova del messaggio cifrato." & vbCrLf
            Report = Report & "Parola cifrata: " & ParolaCifrata & vbCrLf
        Else
            Report = Report & "Non ha eseguito la  prova del messaggio cifrato." & vbCrLf
        End If

        GenReport = GenReport & vbCrLf & Report & vbCrLf


        ' Every report is saved to disk as soon as it is built.
        SalvaReport()

    End Sub
    Private Sub SalvaReport()
        'Salvare in app.path/files/report/giorno/utente.txt


        Dim dir As String
        ' One folder per day under the application base directory, named with the current
        ' culture's month abbreviation, so reports from the same day share a folder.
        dir = App_Path & "Files\Report\" & Format(Date.Now, "d MMM yy")
        ' Norm_Name_File joins the words with underscores, so "mario rossi" gives
        ' "Mario_Rossi_.txt"; the same name on the same day reuses the same path.
        RepoFile = dir & "\" & Norm_Name_File(Nome_Alunno) & ".txt"

        ' Determine whether the directory exists. 
        If Directory.Exists(dir) = False Then
            ' Create the directory. 
            Directory.CreateDirectory(dir)

        End If

        Dim objWriter As StreamWriter
        Try
            ' Create a new text file or existing file, then Write data to it.
            objWriter = File.CreateText(RepoFile)
            objWriter.Write(Report)
            objWriter.Flush()

        Catch e As Exception

            ' On failure the report is not saved to disk, but it stays in GenReport.
            MsgBox("File could not be created or written to." & ControlChars.CrLf & "Please verify that the filename is correct, and " _
                   & "that you have write permissions for the desired directory." _
                   & ControlChars.CrLf & ControlChars.CrLf & "Exception: " & e.Message)
        Finally
            ' Closing in Finally releases the file handle even when writing throws.
            If Not objWriter Is Nothing Then
                objWriter.Close()
            End If
        End Try


    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show("Il report di ciascuna prova viene salvato nella Directory Files\Report\giorno")

    End Sub


    Private WithEvents pdoc As New System.Drawing.Printing.PrintDocument
    Private WithEvents genDoc As New System.Drawing.Printing.PrintDocument

    Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        End
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim mydiploma As New diploma
        mydiploma.ShowDialog()
    End Sub

    ''' <summary>
    ''' The timer is stopped and read before CreaReport because the report prints these values.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        TuoTempo.StopTimer()
        minuti = TuoTempo.Minuti()
        secondi = TuoTempo.Secondi()
        CreaReport()
    End Sub

    ''' <summary>
    ''' The badge is drawn at (5,5) on every repaint while the flag is set. Image.FromStream needs
    ''' its stream open while the image is used, so both are disposed together by the same Using.
    ''' </summary>
    Private Sub Button1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Button1.Paint
        If Approved(0) Then
            Dim strPath As String = App_Path & "Files\Images\approved.png"
            Using Flusso As Stream = File.OpenRead(strPath), Immagine As Image = Image.FromStream(Flusso)
                e.Graphics.DrawImage(Immagine, New PointF(5, 5))
            End Using
        End If
    End Sub

    Private Sub Button2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Button2.Paint
        If Approved(1) Then
            Dim strPath As String = App_Path & "Files\Images\approved.png"
            Using Flusso As Stream = File.OpenRead(strPath), Immagine As Image = Image.FromStream(Flusso)
                e.Graphics.DrawImage(Immagine, New PointF(5, 5))
            End Using
        End If
    End Sub

    Private Sub Button3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Button3.Paint
        If Approved(2) Then
            Dim strPath As String = App_Path & "Files\Images\approved.png"
            Using Flusso As Stream = File.OpenRead(strPath), Immagine As Image = Image.FromStream(Flusso)
                e.Graphics.DrawImage(Immagine, New PointF(5, 5))
            End Using
        End If
    End Sub

    Private Sub Button4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Button4.Paint
        If Approved(3) Then
            Dim strPath As String = App_Path & "Files\Images\approved.png"
            Using Flusso As Stream = File.OpenRead(strPath), Immagine As Image = Image.FromStream(Flusso)
                e.Graphics.DrawImage(Immagine, New PointF(5, 5))
            End Using
        End If
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' Clears the flags and restarts the timer, so the time in the next report counts from
        ' here.
        ReStart()
        ' The badges are drawn in the buttons' Paint handlers, so they are repainted to drop them.
        Refresh()
    End Sub
End Class
