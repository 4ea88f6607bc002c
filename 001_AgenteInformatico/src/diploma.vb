Partial Public Class diploma

    ''' <summary>
    ''' The constructor only builds the controls; the text is written later, in Load.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the whole text from the shared Approved flags and Nome_Alunno when the form loads, so
    ''' callers set these before Show.
    ''' </summary>
    Private Sub diploma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The four tests under the names the Report gives them, in the order of Approved(0) to
        ' Approved(3).
        Dim Prove() As String = {"prova degli obiettivi", "prova delle Banconote", "prova della macchina da scrivere", "prova del messaggio cifrato"}
        ' Starts as Nothing, which VB compares equal to "". If all four tests pass, the title
        ' branch is taken. Each failed test adds a line break and then its name, so the names
        ' appear one per line after "Mancano:".
        Dim Mancanti As String
        Dim i As Integer
        ' The "d/M/yyyy" pattern writes day and month without leading zeros.
        Testo.Text = "DIPLOMA" & vbCrLf & vbCrLf & Norm_Name(Nome_Alunno) & vbCrLf & "Data: " & Format(DateTime.Now, "d/M/yyyy") & "." & vbCrLf & vbCrLf
        For i = 0 To 3
            If Approved(i) Then
                Testo.Text &= "Ha superato la " & Prove(i) & "." & vbCrLf
            Else
                Testo.Text &= "Non ha superato la " & Prove(i) & "." & vbCrLf
                Mancanti &= vbCrLf & Prove(i)
            End If
        Next
        If Mancanti = "" Then
            Testo.Text &= vbCrLf & "Si conferisce il titolo di ""Agente Informatico""."
        Else
            Testo.Text &= vbCrLf & "Il diploma non è ancora conseguito. Mancano:" & Mancanti
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
