Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If

        End If
        MyBase.Dispose(disposing)

    End Sub

    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LblMelding As System.Windows.Forms.Label
    Friend WithEvents TbAantalCil As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LblGramSlag As System.Windows.Forms.Label
    Friend WithEvents CBcor As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents MnuHandleiding As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents BtnEinde As System.Windows.Forms.Button
    Friend WithEvents Lblinfo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TbInhoud As System.Windows.Forms.TextBox
    Friend WithEvents TbToerental As System.Windows.Forms.TextBox
    Friend WithEvents TbDruk As System.Windows.Forms.TextBox
    Friend WithEvents TbTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnWis As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents LblKilo As System.Windows.Forms.Label
    Friend WithEvents LblGram As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnStart = New System.Windows.Forms.Button()
        Me.BtnEinde = New System.Windows.Forms.Button()
        Me.Lblinfo = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TbInhoud = New System.Windows.Forms.TextBox()
        Me.TbToerental = New System.Windows.Forms.TextBox()
        Me.TbDruk = New System.Windows.Forms.TextBox()
        Me.TbTemp = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnWis = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.LblKilo = New System.Windows.Forms.Label()
        Me.LblGram = New System.Windows.Forms.Label()
        Me.LblMelding = New System.Windows.Forms.Label()
        Me.TbAantalCil = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LblGramSlag = New System.Windows.Forms.Label()
        Me.CBcor = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MnuHandleiding = New System.Windows.Forms.MenuItem()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(388, 33)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnStart
        '
        Me.BtnStart.Location = New System.Drawing.Point(40, 528)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(75, 23)
        Me.BtnStart.TabIndex = 5
        Me.BtnStart.Text = "Start"
        '
        'BtnEinde
        '
        Me.BtnEinde.Location = New System.Drawing.Point(248, 528)
        Me.BtnEinde.Name = "BtnEinde"
        Me.BtnEinde.Size = New System.Drawing.Size(75, 23)
        Me.BtnEinde.TabIndex = 7
        '
        'Lblinfo
        '
        Me.Lblinfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lblinfo.Location = New System.Drawing.Point(347, 512)
        Me.Lblinfo.Name = "Lblinfo"
        Me.Lblinfo.Size = New System.Drawing.Size(317, 48)
        Me.Lblinfo.TabIndex = 3
        Me.Lblinfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 139)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TbInhoud
        '
        Me.TbInhoud.Location = New System.Drawing.Point(140, 67)
        Me.TbInhoud.Name = "TbInhoud"
        Me.TbInhoud.Size = New System.Drawing.Size(48, 20)
        Me.TbInhoud.TabIndex = 0
        Me.TbInhoud.Text = "1895"
        Me.TbInhoud.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TbToerental
        '
        Me.TbToerental.Location = New System.Drawing.Point(140, 91)
        Me.TbToerental.Name = "TbToerental"
        Me.TbToerental.Size = New System.Drawing.Size(48, 20)
        Me.TbToerental.TabIndex = 1
        Me.TbToerental.Text = "835"
        Me.TbToerental.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TbDruk
        '
        Me.TbDruk.Location = New System.Drawing.Point(140, 115)
        Me.TbDruk.Name = "TbDruk"
        Me.TbDruk.Size = New System.Drawing.Size(48, 20)
        Me.TbDruk.TabIndex = 2
        Me.TbDruk.Text = "300"
        Me.TbDruk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TbTemp
        '
        Me.TbTemp.Location = New System.Drawing.Point(140, 139)
        Me.TbTemp.Name = "TbTemp"
        Me.TbTemp.Size = New System.Drawing.Size(48, 20)
        Me.TbTemp.TabIndex = 3
        Me.TbTemp.Text = "30"
        Me.TbTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(188, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 23)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "cc"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(188, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(188, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 14
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(188, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 15
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnWis
        '
        Me.BtnWis.Location = New System.Drawing.Point(128, 528)
        Me.BtnWis.Name = "BtnWis"
        Me.BtnWis.Size = New System.Drawing.Size(104, 23)
        Me.BtnWis.TabIndex = 6
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuHandleiding, Me.MenuItem3})
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "Download"
        '
        'LblKilo
        '
        Me.LblKilo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblKilo.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKilo.ForeColor = System.Drawing.Color.LimeGreen
        Me.LblKilo.Location = New System.Drawing.Point(15, 289)
        Me.LblKilo.Name = "LblKilo"
        Me.LblKilo.Size = New System.Drawing.Size(385, 72)
        Me.LblKilo.TabIndex = 24
        Me.LblKilo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblKilo.Visible = False
        '
        'LblGram
        '
        Me.LblGram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGram.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGram.ForeColor = System.Drawing.Color.LimeGreen
        Me.LblGram.Location = New System.Drawing.Point(15, 192)
        Me.LblGram.Name = "LblGram"
        Me.LblGram.Size = New System.Drawing.Size(385, 72)
        Me.LblGram.TabIndex = 25
        Me.LblGram.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblGram.Visible = False
        '
        'LblMelding
        '
        Me.LblMelding.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMelding.ForeColor = System.Drawing.SystemColors.InfoText
        Me.LblMelding.Location = New System.Drawing.Point(58, 474)
        Me.LblMelding.Name = "LblMelding"
        Me.LblMelding.Size = New System.Drawing.Size(567, 27)
        Me.LblMelding.TabIndex = 30
        Me.LblMelding.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbAantalCil
        '
        Me.TbAantalCil.Location = New System.Drawing.Point(420, 119)
        Me.TbAantalCil.Name = "TbAantalCil"
        Me.TbAantalCil.Size = New System.Drawing.Size(18, 20)
        Me.TbAantalCil.TabIndex = 4
        Me.TbAantalCil.Text = "4"
        Me.TbAantalCil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(297, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 23)
        Me.Label11.TabIndex = 33
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblGramSlag
        '
        Me.LblGramSlag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblGramSlag.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGramSlag.ForeColor = System.Drawing.Color.LimeGreen
        Me.LblGramSlag.Location = New System.Drawing.Point(15, 388)
        Me.LblGramSlag.Name = "LblGramSlag"
        Me.LblGramSlag.Size = New System.Drawing.Size(385, 72)
        Me.LblGramSlag.TabIndex = 35
        Me.LblGramSlag.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblGramSlag.Visible = False
        '
        'CBcor
        '
        Me.CBcor.AutoSize = True
        Me.CBcor.Location = New System.Drawing.Point(300, 142)
        Me.CBcor.Name = "CBcor"
        Me.CBcor.Size = New System.Drawing.Size(15, 14)
        Me.CBcor.TabIndex = 37
        Me.CBcor.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.MAF_calc
        Me.PictureBox3.Location = New System.Drawing.Point(456, 192)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(256, 255)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(456, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(256, 95)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 39
        Me.PictureBox1.TabStop = False
        '
        'MnuHandleiding
        '
        Me.MnuHandleiding.Index = 0
        Me.MnuHandleiding.Text = "Handleiding"
        '
        'FrmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(745, 576)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CBcor)
        Me.Controls.Add(Me.LblGramSlag)
        Me.Controls.Add(Me.TbAantalCil)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LblMelding)
        Me.Controls.Add(Me.LblGram)
        Me.Controls.Add(Me.LblKilo)
        Me.Controls.Add(Me.BtnWis)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TbTemp)
        Me.Controls.Add(Me.TbDruk)
        Me.Controls.Add(Me.TbToerental)
        Me.Controls.Add(Me.TbInhoud)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lblinfo)
        Me.Controls.Add(Me.BtnEinde)
        Me.Controls.Add(Me.BtnStart)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(800, 700)
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
