Partial Class FormBanco
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Oggetto_da_acquistare As System.Windows.Forms.PictureBox
    Friend WithEvents Banconota_da_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Banconota_da_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Banconota_da_4 As System.Windows.Forms.PictureBox
    Friend WithEvents Banconota_da_8 As System.Windows.Forms.PictureBox
    Friend WithEvents Banconota_da16 As System.Windows.Forms.PictureBox
    Friend WithEvents PicPrice As System.Windows.Forms.PictureBox
    Friend WithEvents Banconota_da_32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictDest As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PicLevel As System.Windows.Forms.PictureBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EsatteLbl As System.Windows.Forms.Label
    Friend WithEvents ErrateLbl As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Pic32 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic16 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic8 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic1 As System.Windows.Forms.PictureBox

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormBanco))
        Me.Oggetto_da_acquistare = New System.Windows.Forms.PictureBox
        Me.Banconota_da_1 = New System.Windows.Forms.PictureBox
        Me.Banconota_da_2 = New System.Windows.Forms.PictureBox
        Me.Banconota_da_4 = New System.Windows.Forms.PictureBox
        Me.Banconota_da_8 = New System.Windows.Forms.PictureBox
        Me.Banconota_da16 = New System.Windows.Forms.PictureBox
        Me.PictDest = New System.Windows.Forms.PictureBox
        Me.PicPrice = New System.Windows.Forms.PictureBox
        Me.Banconota_da_32 = New System.Windows.Forms.PictureBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.PicLevel = New System.Windows.Forms.PictureBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ErrateLbl = New System.Windows.Forms.Label
        Me.EsatteLbl = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Pic32 = New System.Windows.Forms.PictureBox
        Me.Pic16 = New System.Windows.Forms.PictureBox
        Me.Pic8 = New System.Windows.Forms.PictureBox
        Me.Pic4 = New System.Windows.Forms.PictureBox
        Me.Pic2 = New System.Windows.Forms.PictureBox
        Me.Pic1 = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Oggetto_da_acquistare
        '
        Me.Oggetto_da_acquistare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Oggetto_da_acquistare.Location = New System.Drawing.Point(40, 40)
        Me.Oggetto_da_acquistare.Name = "Oggetto_da_acquistare"
        Me.Oggetto_da_acquistare.Size = New System.Drawing.Size(168, 168)
        Me.Oggetto_da_acquistare.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Oggetto_da_acquistare.TabIndex = 0
        Me.Oggetto_da_acquistare.TabStop = False
        '
        'Banconota_da_1
        '
        Me.Banconota_da_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Banconota_da_1.Image = CType(resources.GetObject("Banconota_da_1.Image"), System.Drawing.Image)
        Me.Banconota_da_1.Location = New System.Drawing.Point(648, 472)
        Me.Banconota_da_1.Name = "Banconota_da_1"
        Me.Banconota_da_1.Size = New System.Drawing.Size(120, 70)
        Me.Banconota_da_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Banconota_da_1.TabIndex = 1
        Me.Banconota_da_1.TabStop = False
        Me.Banconota_da_1.Tag = "0"
        '
        'Banconota_da_2
        '
        Me.Banconota_da_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Banconota_da_2.Image = CType(resources.GetObject("Banconota_da_2.Image"), System.Drawing.Image)
        Me.Banconota_da_2.Location = New System.Drawing.Point(520, 472)
        Me.Banconota_da_2.Name = "Banconota_da_2"
        Me.Banconota_da_2.Size = New System.Drawing.Size(120, 70)
        Me.Banconota_da_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Banconota_da_2.TabIndex = 2
        Me.Banconota_da_2.TabStop = False
        Me.Banconota_da_2.Tag = "1"
        '
        'Banconota_da_4
        '
        Me.Banconota_da_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Banconota_da_4.Image = CType(resources.GetObject("Banconota_da_4.Image"), System.Drawing.Image)
        Me.Banconota_da_4.Location = New System.Drawing.Point(392, 472)
        Me.Banconota_da_4.Name = "Banconota_da_4"
        Me.Banconota_da_4.Size = New System.Drawing.Size(120, 70)
        Me.Banconota_da_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Banconota_da_4.TabIndex = 3
        Me.Banconota_da_4.TabStop = False
        Me.Banconota_da_4.Tag = "2"
        '
        'Banconota_da_8
        '
        Me.Banconota_da_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Banconota_da_8.Image = CType(resources.GetObject("Banconota_da_8.Image"), System.Drawing.Image)
        Me.Banconota_da_8.Location = New System.Drawing.Point(264, 472)
        Me.Banconota_da_8.Name = "Banconota_da_8"
        Me.Banconota_da_8.Size = New System.Drawing.Size(120, 70)
        Me.Banconota_da_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Banconota_da_8.TabIndex = 4
        Me.Banconota_da_8.TabStop = False
        Me.Banconota_da_8.Tag = "3"
        '
        'Banconota_da16
        '
        Me.Banconota_da16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Banconota_da16.Image = CType(resources.GetObject("Banconota_da16.Image"), System.Drawing.Image)
        Me.Banconota_da16.Location = New System.Drawing.Point(136, 472)
        Me.Banconota_da16.Name = "Banconota_da16"
        Me.Banconota_da16.Size = New System.Drawing.Size(120, 70)
        Me.Banconota_da16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Banconota_da16.TabIndex = 5
        Me.Banconota_da16.TabStop = False
        Me.Banconota_da16.Tag = "4"
        '
        'PictDest
        '
        Me.PictDest.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PictDest.BackgroundImage = CType(resources.GetObject("PictDest.BackgroundImage"), System.Drawing.Image)
        Me.PictDest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictDest.Location = New System.Drawing.Point(40, 240)
        Me.PictDest.Name = "PictDest"
        Me.PictDest.Size = New System.Drawing.Size(376, 160)
        Me.PictDest.TabIndex = 6
        Me.PictDest.TabStop = False
        '
        'PicPrice
        '
        Me.PicPrice.Image = CType(resources.GetObject("PicPrice.Image"), System.Drawing.Image)
        Me.PicPrice.Location = New System.Drawing.Point(200, 80)
        Me.PicPrice.Name = "PicPrice"
        Me.PicPrice.Size = New System.Drawing.Size(160, 136)
        Me.PicPrice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicPrice.TabIndex = 7
        Me.PicPrice.TabStop = False
        '
        'Banconota_da_32
        '
        Me.Banconota_da_32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Banconota_da_32.Image = CType(resources.GetObject("Banconota_da_32.Image"), System.Drawing.Image)
        Me.Banconota_da_32.Location = New System.Drawing.Point(8, 472)
        Me.Banconota_da_32.Name = "Banconota_da_32"
        Me.Banconota_da_32.Size = New System.Drawing.Size(120, 70)
        Me.Banconota_da_32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Banconota_da_32.TabIndex = 9
        Me.Banconota_da_32.TabStop = False
        Me.Banconota_da_32.Tag = "5"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Fuchsia
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.Location = New System.Drawing.Point(448, 272)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(152, 112)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Nuovo"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'PicLevel
        '
        Me.PicLevel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PicLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicLevel.Location = New System.Drawing.Point(624, 80)
        Me.PicLevel.Name = "PicLevel"
        Me.PicLevel.Size = New System.Drawing.Size(56, 352)
        Me.PicLevel.TabIndex = 14
        Me.PicLevel.TabStop = False
        '
        'Button5
        '
        Me.Button5.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(728, 392)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(56, 64)
        Me.Button5.TabIndex = 36
        Me.Button5.Text = "&Esci"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(256, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 37)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "46 "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 24)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Esatte"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Errori"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ErrateLbl)
        Me.Panel1.Controls.Add(Me.EsatteLbl)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(448, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(136, 96)
        Me.Panel1.TabIndex = 40
        '
        'ErrateLbl
        '
        Me.ErrateLbl.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrateLbl.ForeColor = System.Drawing.Color.Red
        Me.ErrateLbl.Location = New System.Drawing.Point(80, 48)
        Me.ErrateLbl.Name = "ErrateLbl"
        Me.ErrateLbl.Size = New System.Drawing.Size(40, 32)
        Me.ErrateLbl.TabIndex = 41
        Me.ErrateLbl.Text = "0"
        Me.ErrateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EsatteLbl
        '
        Me.EsatteLbl.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EsatteLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EsatteLbl.Location = New System.Drawing.Point(80, 8)
        Me.EsatteLbl.Name = "EsatteLbl"
        Me.EsatteLbl.Size = New System.Drawing.Size(40, 32)
        Me.EsatteLbl.TabIndex = 40
        Me.EsatteLbl.Text = "0"
        Me.EsatteLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "&Nuovo gioco"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(8, 408)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(32, 40)
        Me.Panel3.TabIndex = 44
        '
        'Pic32
        '
        Me.Pic32.Image = CType(resources.GetObject("Pic32.Image"), System.Drawing.Image)
        Me.Pic32.Location = New System.Drawing.Point(40, 552)
        Me.Pic32.Name = "Pic32"
        Me.Pic32.Size = New System.Drawing.Size(48, 48)
        Me.Pic32.TabIndex = 45
        Me.Pic32.TabStop = False
        '
        'Pic16
        '
        Me.Pic16.Image = CType(resources.GetObject("Pic16.Image"), System.Drawing.Image)
        Me.Pic16.Location = New System.Drawing.Point(168, 552)
        Me.Pic16.Name = "Pic16"
        Me.Pic16.Size = New System.Drawing.Size(48, 48)
        Me.Pic16.TabIndex = 45
        Me.Pic16.TabStop = False
        '
        'Pic8
        '
        Me.Pic8.Image = CType(resources.GetObject("Pic8.Image"), System.Drawing.Image)
        Me.Pic8.Location = New System.Drawing.Point(296, 552)
        Me.Pic8.Name = "Pic8"
        Me.Pic8.Size = New System.Drawing.Size(48, 48)
        Me.Pic8.TabIndex = 45
        Me.Pic8.TabStop = False
        '
        'Pic4
        '
        Me.Pic4.Image = CType(resources.GetObject("Pic4.Image"), System.Drawing.Image)
        Me.Pic4.Location = New System.Drawing.Point(424, 552)
        Me.Pic4.Name = "Pic4"
        Me.Pic4.Size = New System.Drawing.Size(48, 48)
        Me.Pic4.TabIndex = 45
        Me.Pic4.TabStop = False
        '
        'Pic2
        '
        Me.Pic2.Image = CType(resources.GetObject("Pic2.Image"), System.Drawing.Image)
        Me.Pic2.Location = New System.Drawing.Point(552, 552)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.Size = New System.Drawing.Size(48, 48)
        Me.Pic2.TabIndex = 45
        Me.Pic2.TabStop = False
        '
        'Pic1
        '
        Me.Pic1.Image = CType(resources.GetObject("Pic1.Image"), System.Drawing.Image)
        Me.Pic1.Location = New System.Drawing.Point(680, 552)
        Me.Pic1.Name = "Pic1"
        Me.Pic1.Size = New System.Drawing.Size(48, 48)
        Me.Pic1.TabIndex = 45
        Me.Pic1.TabStop = False
        '
        'FormBanco
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 19)
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(800, 603)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pic32)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.PicLevel)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Banconota_da_32)
        Me.Controls.Add(Me.PictDest)
        Me.Controls.Add(Me.Banconota_da16)
        Me.Controls.Add(Me.Banconota_da_8)
        Me.Controls.Add(Me.Banconota_da_4)
        Me.Controls.Add(Me.Banconota_da_2)
        Me.Controls.Add(Me.Banconota_da_1)
        Me.Controls.Add(Me.Oggetto_da_acquistare)
        Me.Controls.Add(Me.PicPrice)
        Me.Controls.Add(Me.Pic16)
        Me.Controls.Add(Me.Pic8)
        Me.Controls.Add(Me.Pic4)
        Me.Controls.Add(Me.Pic2)
        Me.Controls.Add(Me.Pic1)
        Me.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "FormBanco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Banconote"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
