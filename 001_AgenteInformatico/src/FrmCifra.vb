Imports System.IO

Partial Public Class FrmCifra
    Dim Parola As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FrmCifra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TBegin As New StreamReader(App_Path & "Files\Targets.txt")
        ' The same word list as the targets test, cut at whitespace; blank entries are skipped.
        Dim Parole() As String = TBegin.ReadToEnd().Split()
        TBegin.Close()
        Do
            Parola = Parole(MyRand.Next(Parole.Length))
        Loop While Parola = ""

        ' Each letter is sent as its character code in eight binary digits, one byte a line, as
        ' the lamps of the typewriter show it.
        Dim i As Integer
        For i = 0 To Parola.Length - 1
            MessaggioLbl.Text &= Convert.ToString(AscW(Parola.Chars(i)), 2).PadLeft(8, "0"c) & vbCrLf
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If RispostaTxt.Text.Trim = "" Then Exit Sub
        Dim wavRes As New WinRes
        If RispostaTxt.Text.Trim = Parola Then
            ParolaCifrata = Parola
            Approved(3) = True
            wavRes.PlaySoundFile(App_Path & "Files\Sounds\Bene\B_4.wav")
            With Panel3
                .Location = New Point(10, 10)
                .Width = 250
                .Height = 250
                .Show()
                Application.DoEvents()
            End With
            Dim g As Graphics = Panel3.CreateGraphics
            Using Flusso As Stream = File.OpenRead(App_Path & "Files\Images\Max_Appr.png"), Premio As Image = Image.FromStream(Flusso)
                g.DrawImage(Premio, New RectangleF(0, 0, 230, 230))
            End Using
            g.Dispose()
        Else
            wavRes.PlaySoundFile(App_Path & "Files\Sounds\Male\M_" & MyRand.Next(1, 6).ToString & ".wav")
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
