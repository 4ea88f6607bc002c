''' <summary>
''' Checks the eight-lamp byte control. Lamp clicks toggle single bits, and DaiByte lights the bits
''' of a value. NumByte is read only after the message loop has let the timers run.
''' </summary>
Public Class ByteCtlTests
    Sub New()
        Prepara()
    End Sub

    <Fact>
    Sub ALampClickAddsItsBitAndASecondClickTakesItAway()
        Using f As New Form, b As New ByteCtl.ByteCtl
            f.Controls.Add(b)
            f.Show()
            Clic(b.Spento3)
            Assert.True(b.Acceso3.Visible)
            ' Lamp 3 is worth 2^3 = 8.
            Assert.Equal(8, b.NumByte)
            Clic(b.Acceso3)
            Assert.True(b.Spento3.Visible)
            Assert.Equal(0, b.NumByte)
        End Using
    End Sub

    <Fact>
    Sub DaiByteLightsExactlyTheBitsOfTheValueUpTo255()
        Using f As New Form, b As New ByteCtl.ByteCtl
            f.Controls.Add(b)
            f.Show()
            b.DaiByte(6)
            Assert.Equal({False, True, True, False, False, False, False, False}, b.acceso)
            Assert.Equal({False, True, True}, {b.Acceso0.Visible, b.Acceso1.Visible, b.Acceso2.Visible})
            Attendi(400)
            Assert.Equal(6, b.NumByte)

            b.DaiByte(300)
            ' A value above 255 lights no lamp.
            Assert.Equal(New Boolean(7) {}, b.acceso)
        End Using
    End Sub
End Class
