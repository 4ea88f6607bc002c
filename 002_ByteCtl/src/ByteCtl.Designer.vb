Partial Class ByteCtl
    Inherits System.Windows.Forms.UserControl

    'UserControll esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Acceso1 As System.Windows.Forms.PictureBox
    Friend WithEvents Acceso0 As System.Windows.Forms.PictureBox
    Friend WithEvents Spento0 As System.Windows.Forms.PictureBox
    Friend WithEvents Spento1 As System.Windows.Forms.PictureBox
    Friend WithEvents Acceso2 As System.Windows.Forms.PictureBox
    Friend WithEvents Acceso3 As System.Windows.Forms.PictureBox
    Friend WithEvents Acceso4 As System.Windows.Forms.PictureBox
    Friend WithEvents Acceso5 As System.Windows.Forms.PictureBox
    Friend WithEvents Acceso6 As System.Windows.Forms.PictureBox
    Friend WithEvents Acceso7 As System.Windows.Forms.PictureBox
    Friend WithEvents Spento7 As System.Windows.Forms.PictureBox
    Friend WithEvents Spento6 As System.Windows.Forms.PictureBox
    Friend WithEvents Spento5 As System.Windows.Forms.PictureBox
    Friend WithEvents Spento4 As System.Windows.Forms.PictureBox
    Friend WithEvents Spento3 As System.Windows.Forms.PictureBox
    Friend WithEvents Spento2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ByteCtl))
        Me.Acceso1 = New System.Windows.Forms.PictureBox()
        Me.Acceso0 = New System.Windows.Forms.PictureBox()
        Me.Spento0 = New System.Windows.Forms.PictureBox()
        Me.Spento1 = New System.Windows.Forms.PictureBox()
        Me.Acceso2 = New System.Windows.Forms.PictureBox()
        Me.Acceso3 = New System.Windows.Forms.PictureBox()
        Me.Acceso4 = New System.Windows.Forms.PictureBox()
        Me.Acceso5 = New System.Windows.Forms.PictureBox()
        Me.Acceso6 = New System.Windows.Forms.PictureBox()
        Me.Acceso7 = New System.Windows.Forms.PictureBox()
        Me.Spento7 = New System.Windows.Forms.PictureBox()
        Me.Spento6 = New System.Windows.Forms.PictureBox()
        Me.Spento5 = New System.Windows.Forms.PictureBox()
        Me.Spento4 = New System.Windows.Forms.PictureBox()
        Me.Spento3 = New System.Windows.Forms.PictureBox()
        Me.Spento2 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Acceso1
        '
        Me.Acceso1.Image = CType(resources.GetObject("Acceso1.Image"), System.Drawing.Image)
        Me.Acceso1.Location = New System.Drawing.Point(352, 16)
        Me.Acceso1.Name = "Acceso1"
        Me.Acceso1.Size = New System.Drawing.Size(48, 80)
        Me.Acceso1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acceso1.TabIndex = 27
        Me.Acceso1.TabStop = False
        '
        'Acceso0
        '
        Me.Acceso0.Image = CType(resources.GetObject("Acceso0.Image"), System.Drawing.Image)
        Me.Acceso0.Location = New System.Drawing.Point(408, 16)
        Me.Acceso0.Name = "Acceso0"
        Me.Acceso0.Size = New System.Drawing.Size(48, 80)
        Me.Acceso0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acceso0.TabIndex = 28
        Me.Acceso0.TabStop = False
        '
        'Spento0
        '
        Me.Spento0.Image = CType(resources.GetObject("Spento0.Image"), System.Drawing.Image)
        Me.Spento0.Location = New System.Drawing.Point(408, 16)
        Me.Spento0.Name = "Spento0"
        Me.Spento0.Size = New System.Drawing.Size(48, 80)
        Me.Spento0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Spento0.TabIndex = 25
        Me.Spento0.TabStop = False
        '
        'Spento1
        '
        Me.Spento1.Image = CType(resources.GetObject("Spento1.Image"), System.Drawing.Image)
        Me.Spento1.Location = New System.Drawing.Point(352, 16)
        Me.Spento1.Name = "Spento1"
        Me.Spento1.Size = New System.Drawing.Size(48, 80)
        Me.Spento1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Spento1.TabIndex = 26
        Me.Spento1.TabStop = False
        '
        'Acceso2
        '
        Me.Acceso2.Image = CType(resources.GetObject("Acceso2.Image"), System.Drawing.Image)
        Me.Acceso2.Location = New System.Drawing.Point(296, 16)
        Me.Acceso2.Name = "Acceso2"
        Me.Acceso2.Size = New System.Drawing.Size(48, 80)
        Me.Acceso2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acceso2.TabIndex = 31
        Me.Acceso2.TabStop = False
        '
        'Acceso3
        '
        Me.Acceso3.Image = CType(resources.GetObject("Acceso3.Image"), System.Drawing.Image)
        Me.Acceso3.Location = New System.Drawing.Point(240, 16)
        Me.Acceso3.Name = "Acceso3"
        Me.Acceso3.Size = New System.Drawing.Size(48, 80)
        Me.Acceso3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acceso3.TabIndex = 32
        Me.Acceso3.TabStop = False
        '
        'Acceso4
        '
        Me.Acceso4.Image = CType(resources.GetObject("Acceso4.Image"), System.Drawing.Image)
        Me.Acceso4.Location = New System.Drawing.Point(184, 16)
        Me.Acceso4.Name = "Acceso4"
        Me.Acceso4.Size = New System.Drawing.Size(48, 80)
        Me.Acceso4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acceso4.TabIndex = 29
        Me.Acceso4.TabStop = False
        '
        'Acceso5
        '
        Me.Acceso5.Image = CType(resources.GetObject("Acceso5.Image"), System.Drawing.Image)
        Me.Acceso5.Location = New System.Drawing.Point(128, 16)
        Me.Acceso5.Name = "Acceso5"
        Me.Acceso5.Size = New System.Drawing.Size(48, 80)
        Me.Acceso5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acceso5.TabIndex = 30
        Me.Acceso5.TabStop = False
        '
        'Acceso6
        '
        Me.Acceso6.Image = CType(resources.GetObject("Acceso6.Image"), System.Drawing.Image)
        Me.Acceso6.Location = New System.Drawing.Point(72, 16)
        Me.Acceso6.Name = "Acceso6"
        Me.Acceso6.Size = New System.Drawing.Size(48, 80)
        Me.Acceso6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acceso6.TabIndex = 19
        Me.Acceso6.TabStop = False
        '
        'Acceso7
        '
        Me.Acceso7.Image = CType(resources.GetObject("Acceso7.Image"), System.Drawing.Image)
        Me.Acceso7.Location = New System.Drawing.Point(16, 16)
        Me.Acceso7.Name = "Acceso7"
        Me.Acceso7.Size = New System.Drawing.Size(48, 80)
        Me.Acceso7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Acceso7.TabIndex = 20
        Me.Acceso7.TabStop = False
        '
        'Spento7
        '
        Me.Spento7.Image = CType(resources.GetObject("Spento7.Image"), System.Drawing.Image)
        Me.Spento7.Location = New System.Drawing.Point(16, 16)
        Me.Spento7.Name = "Spento7"
        Me.Spento7.Size = New System.Drawing.Size(48, 80)
        Me.Spento7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Spento7.TabIndex = 17
        Me.Spento7.TabStop = False
        '
        'Spento6
        '
        Me.Spento6.Image = CType(resources.GetObject("Spento6.Image"), System.Drawing.Image)
        Me.Spento6.Location = New System.Drawing.Point(72, 16)
        Me.Spento6.Name = "Spento6"
        Me.Spento6.Size = New System.Drawing.Size(48, 80)
        Me.Spento6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Spento6.TabIndex = 18
        Me.Spento6.TabStop = False
        '
        'Spento5
        '
        Me.Spento5.Image = CType(resources.GetObject("Spento5.Image"), System.Drawing.Image)
        Me.Spento5.Location = New System.Drawing.Point(128, 16)
        Me.Spento5.Name = "Spento5"
        Me.Spento5.Size = New System.Drawing.Size(48, 80)
        Me.Spento5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Spento5.TabIndex = 23
        Me.Spento5.TabStop = False
        '
        'Spento4
        '
        Me.Spento4.Image = CType(resources.GetObject("Spento4.Image"), System.Drawing.Image)
        Me.Spento4.Location = New System.Drawing.Point(184, 16)
        Me.Spento4.Name = "Spento4"
        Me.Spento4.Size = New System.Drawing.Size(48, 80)
        Me.Spento4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Spento4.TabIndex = 24
        Me.Spento4.TabStop = False
        '
        'Spento3
        '
        Me.Spento3.Image = CType(resources.GetObject("Spento3.Image"), System.Drawing.Image)
        Me.Spento3.Location = New System.Drawing.Point(240, 16)
        Me.Spento3.Name = "Spento3"
        Me.Spento3.Size = New System.Drawing.Size(48, 80)
        Me.Spento3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Spento3.TabIndex = 21
        Me.Spento3.TabStop = False
        '
        'Spento2
        '
        Me.Spento2.Image = CType(resources.GetObject("Spento2.Image"), System.Drawing.Image)
        Me.Spento2.Location = New System.Drawing.Point(296, 16)
        Me.Spento2.Name = "Spento2"
        Me.Spento2.Size = New System.Drawing.Size(48, 80)
        Me.Spento2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Spento2.TabIndex = 22
        Me.Spento2.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'ByteCtl
        '
        Me.BackColor = System.Drawing.Color.Gold
        Me.Controls.Add(Me.Acceso1)
        Me.Controls.Add(Me.Acceso0)
        Me.Controls.Add(Me.Spento0)
        Me.Controls.Add(Me.Spento1)
        Me.Controls.Add(Me.Acceso2)
        Me.Controls.Add(Me.Acceso3)
        Me.Controls.Add(Me.Acceso4)
        Me.Controls.Add(Me.Acceso5)
        Me.Controls.Add(Me.Acceso6)
        Me.Controls.Add(Me.Acceso7)
        Me.Controls.Add(Me.Spento7)
        Me.Controls.Add(Me.Spento6)
        Me.Controls.Add(Me.Spento5)
        Me.Controls.Add(Me.Spento4)
        Me.Controls.Add(Me.Spento3)
        Me.Controls.Add(Me.Spento2)
        Me.Name = "ByteCtl"
        Me.Size = New System.Drawing.Size(480, 112)
        Me.ResumeLayout(False)

    End Sub

End Class
