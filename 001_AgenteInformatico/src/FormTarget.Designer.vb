Partial Public Class FormTarget
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PicTablets As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents MonitorLbl As System.Windows.Forms.Label
    Friend WithEvents PicLevel As System.Windows.Forms.PictureBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PicAc4 As System.Windows.Forms.PictureBox
    Friend WithEvents PicAc2 As System.Windows.Forms.PictureBox
    Friend WithEvents PicAc1 As System.Windows.Forms.PictureBox
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTarget))
        Me.PicTablets = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.MonitorLbl = New System.Windows.Forms.Label
        Me.PicLevel = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button5 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PicAc4 = New System.Windows.Forms.PictureBox
        Me.PicAc2 = New System.Windows.Forms.PictureBox
        Me.PicAc1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'PicTablets
        '
        Me.PicTablets.Image = CType(resources.GetObject("PicTablets.Image"), System.Drawing.Image)
        Me.PicTablets.Location = New System.Drawing.Point(16, 16)
        Me.PicTablets.Name = "PicTablets"
        Me.PicTablets.Size = New System.Drawing.Size(232, 168)
        Me.PicTablets.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicTablets.TabIndex = 3
        Me.PicTablets.TabStop = False
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Green
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(312, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(160, 112)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "START"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListBox1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ListBox1.ItemHeight = 26
        Me.ListBox1.Location = New System.Drawing.Point(552, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(152, 238)
        Me.ListBox1.TabIndex = 5
        '
        'MonitorLbl
        '
        Me.MonitorLbl.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MonitorLbl.ForeColor = System.Drawing.Color.Green
        Me.MonitorLbl.Location = New System.Drawing.Point(256, 144)
        Me.MonitorLbl.Name = "MonitorLbl"
        Me.MonitorLbl.Size = New System.Drawing.Size(264, 152)
        Me.MonitorLbl.TabIndex = 6
        '
        'PicLevel
        '
        Me.PicLevel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicLevel.Location = New System.Drawing.Point(552, 272)
        Me.PicLevel.Name = "PicLevel"
        Me.PicLevel.Size = New System.Drawing.Size(144, 24)
        Me.PicLevel.TabIndex = 8
        Me.PicLevel.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "&Ricomincio"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.Location = New System.Drawing.Point(24, 312)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(664, 224)
        Me.Panel1.TabIndex = 9
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(712, 472)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(56, 64)
        Me.Button5.TabIndex = 23
        Me.Button5.Text = "&Esci"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(496, 104)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(32, 40)
        Me.Panel3.TabIndex = 44
        '
        'PicAc4
        '
        Me.PicAc4.Image = CType(resources.GetObject("PicAc4.Image"), System.Drawing.Image)
        Me.PicAc4.Location = New System.Drawing.Point(69, 77)
        Me.PicAc4.Name = "PicAc4"
        Me.PicAc4.Size = New System.Drawing.Size(40, 40)
        Me.PicAc4.TabIndex = 45
        Me.PicAc4.TabStop = False
        '
        'PicAc2
        '
        Me.PicAc2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PicAc2.Image = CType(resources.GetObject("PicAc2.Image"), System.Drawing.Image)
        Me.PicAc2.Location = New System.Drawing.Point(111, 76)
        Me.PicAc2.Name = "PicAc2"
        Me.PicAc2.Size = New System.Drawing.Size(40, 40)
        Me.PicAc2.TabIndex = 46
        Me.PicAc2.TabStop = False
        '
        'PicAc1
        '
        Me.PicAc1.Image = CType(resources.GetObject("PicAc1.Image"), System.Drawing.Image)
        Me.PicAc1.Location = New System.Drawing.Point(154, 75)
        Me.PicAc1.Name = "PicAc1"
        Me.PicAc1.Size = New System.Drawing.Size(40, 40)
        Me.PicAc1.TabIndex = 47
        Me.PicAc1.TabStop = False
        '
        'FormTarget
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(792, 555)
        Me.Controls.Add(Me.PicAc1)
        Me.Controls.Add(Me.PicAc2)
        Me.Controls.Add(Me.PicAc4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PicLevel)
        Me.Controls.Add(Me.MonitorLbl)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PicTablets)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Menu = Me.MainMenu1
        Me.Name = "FormTarget"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class
