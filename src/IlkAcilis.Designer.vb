Partial Class IlkAcilis
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FB As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_GOZAT As System.Windows.Forms.Button
    Friend WithEvents btn_TAMAM As System.Windows.Forms.Button
    Friend WithEvents txt_Sifre2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Sifre1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_SecilenDizin As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Ad As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    'REQUIRED BY THE WINDOWS FORM DESIGNER
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(IlkAcilis))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_Ad = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_Sifre2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_Sifre1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txt_SecilenDizin = New System.Windows.Forms.TextBox()
        Me.btn_GOZAT = New System.Windows.Forms.Button()
        Me.btn_TAMAM = New System.Windows.Forms.Button()
        Me.FB = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(64, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "DOSYA BEKÇİSİ`ne HOŞGELDİNİZ"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(424, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "İlk kullanımda, önce şifrelenecek olan klasörünüzü ve şifrenizi seçmelisiniz"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(435, 29)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "NOT : Seçeceğiniz klasör, daha sonra saklayacağınız dosyaları içine alacak olan k" & _
        "lasördür ve isterseniz bu klasörü daha sonra değiştirebilirsiniz."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btn_TAMAM)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Location = New System.Drawing.Point(2, -4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(461, 346)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(232, 304)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "   &ÇIKIŞ"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txt_Ad)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 216)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(448, 40)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        '
        'txt_Ad
        '
        Me.txt_Ad.Location = New System.Drawing.Point(136, 12)
        Me.txt_Ad.MaxLength = 150
        Me.txt_Ad.Name = "txt_Ad"
        Me.txt_Ad.Size = New System.Drawing.Size(200, 20)
        Me.txt_Ad.TabIndex = 3
        Me.txt_Ad.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Adınız Soyadınız"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txt_Sifre2)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txt_Sifre1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(448, 64)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(152, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Şifre (Tekrar)"
        '
        'txt_Sifre2
        '
        Me.txt_Sifre2.Location = New System.Drawing.Point(248, 12)
        Me.txt_Sifre2.MaxLength = 9
        Me.txt_Sifre2.Name = "txt_Sifre2"
        Me.txt_Sifre2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Sifre2.Size = New System.Drawing.Size(88, 20)
        Me.txt_Sifre2.TabIndex = 2
        Me.txt_Sifre2.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Şifre"
        '
        'txt_Sifre1
        '
        Me.txt_Sifre1.Location = New System.Drawing.Point(56, 12)
        Me.txt_Sifre1.MaxLength = 9
        Me.txt_Sifre1.Name = "txt_Sifre1"
        Me.txt_Sifre1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Sifre1.Size = New System.Drawing.Size(88, 20)
        Me.txt_Sifre1.TabIndex = 1
        Me.txt_Sifre1.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(8, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(320, 24)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Şifrenizde türkçe karakter kullanmayınız !               Şifre büyük-küçük harf duy" & _
        "arlıdır."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_SecilenDizin)
        Me.GroupBox2.Controls.Add(Me.btn_GOZAT)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(448, 48)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'txt_SecilenDizin
        '
        Me.txt_SecilenDizin.BackColor = System.Drawing.SystemColors.Control
        Me.txt_SecilenDizin.Location = New System.Drawing.Point(8, 16)
        Me.txt_SecilenDizin.Name = "txt_SecilenDizin"
        Me.txt_SecilenDizin.ReadOnly = True
        Me.txt_SecilenDizin.Size = New System.Drawing.Size(344, 20)
        Me.txt_SecilenDizin.TabIndex = 5
        Me.txt_SecilenDizin.Text = ""
        '
        'btn_GOZAT
        '
        Me.btn_GOZAT.Image = CType(resources.GetObject("btn_GOZAT.Image"), System.Drawing.Image)
        Me.btn_GOZAT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_GOZAT.Location = New System.Drawing.Point(368, 16)
        Me.btn_GOZAT.Name = "btn_GOZAT"
        Me.btn_GOZAT.TabIndex = 0
        Me.btn_GOZAT.Text = "    &Gözat"
        '
        'btn_TAMAM
        '
        Me.btn_TAMAM.Image = CType(resources.GetObject("btn_TAMAM.Image"), System.Drawing.Image)
        Me.btn_TAMAM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_TAMAM.Location = New System.Drawing.Point(344, 304)
        Me.btn_TAMAM.Name = "btn_TAMAM"
        Me.btn_TAMAM.Size = New System.Drawing.Size(104, 23)
        Me.btn_TAMAM.TabIndex = 4
        Me.btn_TAMAM.Text = "   &TAMAM >"
        '
        'FB
        '
        Me.FB.Description = "KLASORUNUZU SEÇİNİZ"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(392, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "ÖNEMLİ BİLGİLERİNİZİ KİLİTLEMEYİNİZ !"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(8, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(368, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Belgelerim klasörünü veya tüm sürücüyü kilitlemeyiniz."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IlkAcilis
        '
        Me.AcceptButton = Me.btn_TAMAM
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(464, 343)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "IlkAcilis"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Dosya Bekçisi"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
