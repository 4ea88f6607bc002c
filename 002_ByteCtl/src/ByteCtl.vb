' Shows an 8-bit value as eight lamps, each drawn by a pair of pictures, one off and one on. Each
' lamp's visibility is swapped together with its entry in the acceso array. Code sets the value
' through DaiByte, which decodes a number into lamp states. A user click toggles one lamp, plays a
' click sound and adjusts NumByte by that bit's weight. A timer started on Load rebuilds NumByte
' from acceso every 300 ms, so acceso is the shared state that each picture pair must match.
Option Explicit On 
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Public Class ByteCtl

    Private SoundFileName As String

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

#Region "Declare"
    ''' <summary>
    ''' One flag per lamp, with index 0 to 7 being the bits of weight 1 to 128. Every path that
    ''' lights or dims a picture pair sets the matching flag, because the timer reads only these
    ''' flags.
    ''' </summary>
    Public acceso(7) As Boolean
    ''' <summary>
    ''' Value shown by the lamps, 0 to 255. Click handlers adjust it at once, but after DaiByte it
    ''' is brought up to date only by the next timer tick.
    ''' </summary>
    Public NumByte As Integer
    ''' <summary>
    ''' Working copy of the number inside DaiByte's loop.
    ''' </summary>
    Public CompuNum As Integer

#End Region

    ''' <summary>
    ''' Starts every lamp dark with its flag cleared and NumByte at 0, then starts the timer. Until
    ''' Load runs the timer is not enabled, so NumByte is not recomputed.
    ''' </summary>
    Protected Sub CtlBall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Spento0.Visible = True
        Acceso0.Visible = False
        acceso(0) = False

        Spento1.Visible = True
        Acceso1.Visible = False
        acceso(1) = False

        Spento2.Visible = True
        Acceso2.Visible = False
        acceso(2) = False

        Spento3.Visible = True
        Acceso3.Visible = False
        acceso(3) = False

        Spento4.Visible = True
        Acceso4.Visible = False
        acceso(4) = False

        Spento5.Visible = True
        Acceso5.Visible = False
        acceso(5) = False

        Spento6.Visible = True
        Acceso6.Visible = False
        acceso(6) = False

        Spento7.Visible = True
        Acceso7.Visible = False
        acceso(7) = False
        NumByte = 0
        ' 300 ms between recomputations of NumByte, so a value set through DaiByte can be read
        ' stale for up to that long.
        Timer1.Interval = 300
        Timer1.Enabled = True

    End Sub
#Region "Dai Valore al Byte"
    ''' <summary>
    ''' Clears all eight lamps and flags first, so bits absent from num end up dark rather than
    ''' keeping earlier states. NumByte is left to the timer.
    ''' </summary>
    Public Sub DaiByte(ByVal num As Short)
        Dim num_bit As Integer
        num_bit = 0
        Acceso0.Visible = False
        Acceso1.Visible = False
        Acceso2.Visible = False
        Acceso3.Visible = False
        Acceso4.Visible = False
        Acceso5.Visible = False
        Acceso6.Visible = False
        Acceso7.Visible = False
        Spento0.Visible = True
        Spento1.Visible = True
        Spento2.Visible = True
        Spento3.Visible = True
        Spento4.Visible = True
        Spento5.Visible = True
        Spento6.Visible = True
        Spento7.Visible = True
        For i As Integer = 0 To 7
            acceso(i) = False
        Next
        ' Values above 255 would need a ninth lamp, so they leave all lamps dark. Negative values
        ' pass this test but light nothing: for -5, -5 Mod 2 is -1 rather than 1, and -5 \ 2 is
        ' -2, so the loop stops after one pass. Zero also makes a single pass and lights nothing.
        If num <= 255 Then
            ' Each pass takes the lowest bit of num and lights lamp num_bit, then halves num.
            ' For 6: 6 is even, so lamp 0 stays off; 3 lights lamp 1; 1 lights lamp 2; num reaches
            ' 0 and the loop ends. Lamps 1 and 2 give 2 + 4 = 6.
            Do
                CompuNum = num


                If (CompuNum Mod 2) = 1 Then
                    ' num_bit counts passes, so it is the position of the bit being tested. With
                    ' num at most 255 it never goes past 7.
                    Select Case num_bit
                        Case 0
                            Spento0.Visible = False
                            Acceso0.Visible = True
                            acceso(0) = True
                        Case 1
                            Spento1.Visible = False
                            Acceso1.Visible = True
                            acceso(1) = True
                        Case 2
                            Spento2.Visible = False
                            Acceso2.Visible = True
                            acceso(2) = True
                        Case 3
                            Spento3.Visible = False
                            Acceso3.Visible = True
                            acceso(3) = True
                        Case 4
                            Spento4.Visible = False
                            Acceso4.Visible = True
                            acceso(4) = True
                        Case 5
                            Spento5.Visible = False
                            Acceso5.Visible = True
                            acceso(5) = True
                        Case 6
                            Spento6.Visible = False
                            Acceso6.Visible = True
                            acceso(6) = True
                        Case 7
                            Spento7.Visible = False
                            Acceso7.Visible = True
                            acceso(7) = True
                    End Select

                    ' Removes the bit just shown so the halving below leaves only the higher bits;
                    ' for 5, 5 - 1 = 4 and 4 \ 2 = 2.
                    CompuNum = CompuNum - 1

                   
                End If
                ' Integer division; num reaching 0 ends the loop, and num_bit moves on to the next
                ' lamp.
                num = CompuNum \ 2
                num_bit = num_bit + 1
            Loop While num >= 1

        End If
    End Sub
#End Region
    ''' <summary>
    ''' Handles clicks on both pictures of lamp 0, so the lamp toggles whichever of the two is
    ''' visible. A new sound player is created on each click. The seven handlers below follow the
    ''' same pattern with weights 2, 4, 8, 16, 32, 64 and 128.
    ''' </summary>
    Private Sub Acceso0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceso0.Click, Spento0.Click
        Dim DefaultSoundPlayer As WinRes
        DefaultSoundPlayer = New WinRes
        ' The sound path is App_Path followed by a relative path under the application folder.
        Dim SoundPath As String = App_Path & "Files\Sounds\clic.wav"
        DefaultSoundPlayer.PlaySoundFile(SoundPath)


        ' Flipping the flag and moving NumByte by this bit's weight, 1 here, keeps NumByte right
        ' before the timer's next tick.
        If acceso(0) = True Then
            Spento0.Visible = True
            Acceso0.Visible = False
            acceso(0) = False
            NumByte = NumByte - 1
        Else
            Spento0.Visible = False
            Acceso0.Visible = True
            acceso(0) = True
            NumByte = NumByte + 1
        End If
    End Sub
    Private Sub Acceso1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceso1.Click, Spento1.Click
        Dim DefaultSoundPlayer As WinRes
        DefaultSoundPlayer = New WinRes
        Dim SoundPath As String = App_Path & "Files\Sounds\clic.wav"
        DefaultSoundPlayer.PlaySoundFile(SoundPath)
        If acceso(1) = True Then
            Spento1.Visible = True
            Acceso1.Visible = False
            acceso(1) = False
            NumByte = NumByte - 2
        Else
            Spento1.Visible = False
            Acceso1.Visible = True
            acceso(1) = True
            NumByte = NumByte + 2
        End If
    End Sub

    Private Sub Acceso2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceso2.Click, Spento2.Click
        Dim DefaultSoundPlayer As WinRes
        DefaultSoundPlayer = New WinRes
        Dim SoundPath As String = App_Path & "Files\Sounds\clic.wav"
        DefaultSoundPlayer.PlaySoundFile(SoundPath)
        If acceso(2) = True Then
            Spento2.Visible = True
            Acceso2.Visible = False
            acceso(2) = False
            NumByte = NumByte - 4
        Else
            Spento2.Visible = False
            Acceso2.Visible = True
            acceso(2) = True
            NumByte = NumByte + 4
        End If
    End Sub

    Private Sub Acceso3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceso3.Click, Spento3.Click
        Dim DefaultSoundPlayer As WinRes
        DefaultSoundPlayer = New WinRes
        Dim SoundPath As String = App_Path & "Files\Sounds\clic.wav"
        DefaultSoundPlayer.PlaySoundFile(SoundPath)
        If acceso(3) = True Then
            Spento3.Visible = True
            Acceso3.Visible = False
            acceso(3) = False
            NumByte = NumByte - 8
        Else
            Spento3.Visible = False
            Acceso3.Visible = True
            acceso(3) = True
            NumByte = NumByte + 8
        End If
    End Sub

    Private Sub Acceso4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceso4.Click, Spento4.Click
        Dim DefaultSoundPlayer As WinRes
        DefaultSoundPlayer = New WinRes
        Dim SoundPath As String = App_Path & "Files\Sounds\clic.wav"
        DefaultSoundPlayer.PlaySoundFile(SoundPath)
        If acceso(4) = True Then
            Spento4.Visible = True
            Acceso4.Visible = False
            acceso(4) = False
            NumByte = NumByte - 16
        Else
            Spento4.Visible = False
            Acceso4.Visible = True
            acceso(4) = True
            NumByte = NumByte + 16
        End If
    End Sub

    Private Sub Acceso5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceso5.Click, Spento5.Click
        Dim DefaultSoundPlayer As WinRes
        DefaultSoundPlayer = New WinRes
        Dim SoundPath As String = App_Path & "Files\Sounds\clic.wav"
        DefaultSoundPlayer.PlaySoundFile(SoundPath)

        If acceso(5) = True Then
            Spento5.Visible = True
            Acceso5.Visible = False
            acceso(5) = False
            NumByte = NumByte - 32
        Else
            Spento5.Visible = False
            Acceso5.Visible = True
            acceso(5) = True
            NumByte = NumByte + 32
        End If
    End Sub

    Private Sub Acceso6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceso6.Click, Spento6.Click
        Dim DefaultSoundPlayer As WinRes
        DefaultSoundPlayer = New WinRes
        Dim SoundPath As String = App_Path & "Files\Sounds\clic.wav"
        DefaultSoundPlayer.PlaySoundFile(SoundPath)
        If acceso(6) = True Then
            Spento6.Visible = True
            Acceso6.Visible = False
            acceso(6) = False
            NumByte = NumByte - 64
        Else
            Spento6.Visible = False
            Acceso6.Visible = True
            acceso(6) = True
            NumByte = NumByte + 64
        End If
    End Sub

    ''' <summary>
    ''' Bit 7 carries the highest weight, 128, so with all eight lamps on NumByte reaches 1 + 2 + 4
    ''' + 8 + 16 + 32 + 64 + 128 = 255.
    ''' </summary>
    Private Sub Acceso7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Acceso7.Click, Spento7.Click
        Dim DefaultSoundPlayer As WinRes
        DefaultSoundPlayer = New WinRes
        Dim SoundPath As String = App_Path & "Files\Sounds\clic.wav"
        DefaultSoundPlayer.PlaySoundFile(SoundPath)
        If acceso(7) = True Then
            Spento7.Visible = True
            Acceso7.Visible = False
            acceso(7) = False
            NumByte = NumByte - 128
        Else
            Spento7.Visible = False
            Acceso7.Visible = True
            acceso(7) = True
            NumByte = NumByte + 128
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds NumByte from the flags alone, overwriting whatever the click handlers or earlier
    ''' ticks left there. With flags 0 and 3 set, the result is 2^0 + 2^3 = 1 + 8 = 9. Being
    ''' Overridable lets a derived control change this recomputation.
    ''' </summary>
    Protected Overridable Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        NumByte = 0
        For i As Integer = 0 To 7
            If acceso(i) Then
                ' 2 ^ i yields a Double, which is converted back to Integer on assignment; it is
                ' exact for these powers of two.
                NumByte = NumByte + 2 ^ i
            End If
        Next

    End Sub
End Class
