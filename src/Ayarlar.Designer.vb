Partial Class Ayarlar
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'Ayarlar overrides dispose to clean up the component list.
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

    Friend WithEvents btn_PrgKaldir As System.Windows.Forms.Button
    Friend WithEvents txt_Ad As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chk_SifreGirildiktenSonraPencereAcilsin As System.Windows.Forms.CheckBox
    Friend WithEvents txt_Sifre1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_EskiSifre As System.Windows.Forms.TextBox
    Friend WithEvents txt_SecilenDizin As System.Windows.Forms.TextBox
    Friend WithEvents btn_GOZAT As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Sifre2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Kaydet As System.Windows.Forms.Button
    Friend WithEvents btn_Iptal As System.Windows.Forms.Button
    Friend WithEvents btn_Kapat As System.Windows.Forms.Button
    Friend WithEvents AsagiIndir As System.Windows.Forms.Button
    Friend WithEvents btn_Gizle As System.Windows.Forms.Button
    Friend WithEvents lbl_Baslik As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FB As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chk_KilitledenSonraKapansin As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Ayarlar))
        Me.btn_PrgKaldir = New System.Windows.Forms.Button
        Me.chk_SifreGirildiktenSonraPencereAcilsin = New System.Windows.Forms.CheckBox
        Me.txt_Ad = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt_Sifre1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_EskiSifre = New System.Windows.Forms.TextBox
        Me.txt_SecilenDizin = New System.Windows.Forms.TextBox
        Me.btn_GOZAT = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txt_Sifre2 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_Kaydet = New System.Windows.Forms.Button
        Me.btn_Iptal = New System.Windows.Forms.Button
        Me.btn_Kapat = New System.Windows.Forms.Button
        Me.AsagiIndir = New System.Windows.Forms.Button
        Me.btn_Gizle = New System.Windows.Forms.Button
        Me.lbl_Baslik = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.FB = New System.Windows.Forms.FolderBrowserDialog
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.chk_KilitledenSonraKapansin = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_PrgKaldir
        '
        Me.btn_PrgKaldir.Image = CType(resources.GetObject("btn_PrgKaldir.Image"), System.Drawing.Image)
        Me.btn_PrgKaldir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_PrgKaldir.Location = New System.Drawing.Point(248, 31)
        Me.btn_PrgKaldir.Name = "btn_PrgKaldir"
        Me.btn_PrgKaldir.Size = New System.Drawing.Size(112, 72)
        Me.btn_PrgKaldir.TabIndex = 8
        Me.btn_PrgKaldir.Text = "Programı Kaldır[Uninstall]"
        Me.btn_PrgKaldir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chk_SifreGirildiktenSonraPencereAcilsin
        '
        Me.chk_SifreGirildiktenSonraPencereAcilsin.Location = New System.Drawing.Point(16, 200)
        Me.chk_SifreGirildiktenSonraPencereAcilsin.Name = "chk_SifreGirildiktenSonraPencereAcilsin"
        Me.chk_SifreGirildiktenSonraPencereAcilsin.Size = New System.Drawing.Size(352, 24)
        Me.chk_SifreGirildiktenSonraPencereAcilsin.TabIndex = 7
        Me.chk_SifreGirildiktenSonraPencereAcilsin.Text = "Şifre doğru girildikten sonra seçilen klasör otomatik açılsın"
        '
        'txt_Ad
        '
        Me.txt_Ad.Location = New System.Drawing.Point(120, 112)
        Me.txt_Ad.MaxLength = 150
        Me.txt_Ad.Name = "txt_Ad"
        Me.txt_Ad.Size = New System.Drawing.Size(240, 20)
        Me.txt_Ad.TabIndex = 5
        Me.txt_Ad.Text = ""
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Adınız Soyadınız"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Yeni Şifre (Tekrar)"
        '
        'txt_Sifre1
        '
        Me.txt_Sifre1.Location = New System.Drawing.Point(126, 32)
        Me.txt_Sifre1.MaxLength = 9
        Me.txt_Sifre1.Name = "txt_Sifre1"
        Me.txt_Sifre1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txt_Sifre1.Size = New System.Drawing.Size(88, 20)
        Me.txt_Sifre1.TabIndex = 3
        Me.txt_Sifre1.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Eski Şifre"
        '
        'txt_EskiSifre
        '
        Me.txt_EskiSifre.Location = New System.Drawing.Point(126, 12)
        Me.txt_EskiSifre.MaxLength = 9
        Me.txt_EskiSifre.Name = "txt_EskiSifre"
        Me.txt_EskiSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txt_EskiSifre.Size = New System.Drawing.Size(88, 20)
        Me.txt_EskiSifre.TabIndex = 2
        Me.txt_EskiSifre.Text = ""
        '
        'txt_SecilenDizin
        '
        Me.txt_SecilenDizin.BackColor = System.Drawing.SystemColors.Control
        Me.txt_SecilenDizin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txt_SecilenDizin.Location = New System.Drawing.Point(8, 24)
        Me.txt_SecilenDizin.Name = "txt_SecilenDizin"
        Me.txt_SecilenDizin.ReadOnly = True
        Me.txt_SecilenDizin.Size = New System.Drawing.Size(248, 20)
        Me.txt_SecilenDizin.TabIndex = 16
        Me.txt_SecilenDizin.Text = ""
        '
        'btn_GOZAT
        '
        Me.btn_GOZAT.Image = CType(resources.GetObject("btn_GOZAT.Image"), System.Drawing.Image)
        Me.btn_GOZAT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_GOZAT.Location = New System.Drawing.Point(264, 24)
        Me.btn_GOZAT.Name = "btn_GOZAT"
        Me.btn_GOZAT.TabIndex = 6
        Me.btn_GOZAT.Text = "    Gözat"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Yeni Şifre"
        '
        'txt_Sifre2
        '
        Me.txt_Sifre2.Location = New System.Drawing.Point(126, 52)
        Me.txt_Sifre2.MaxLength = 9
        Me.txt_Sifre2.Name = "txt_Sifre2"
        Me.txt_Sifre2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.txt_Sifre2.Size = New System.Drawing.Size(88, 20)
        Me.txt_Sifre2.TabIndex = 4
        Me.txt_Sifre2.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txt_EskiSifre)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txt_Sifre1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txt_Sifre2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 80)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Şifreyi Değiştir"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_SecilenDizin)
        Me.GroupBox2.Controls.Add(Me.btn_GOZAT)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 136)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 56)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Seçilen Klasör"
        '
        'btn_Kaydet
        '
        Me.btn_Kaydet.Image = CType(resources.GetObject("btn_Kaydet.Image"), System.Drawing.Image)
        Me.btn_Kaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Kaydet.Location = New System.Drawing.Point(200, 248)
        Me.btn_Kaydet.Name = "btn_Kaydet"
        Me.btn_Kaydet.Size = New System.Drawing.Size(80, 24)
        Me.btn_Kaydet.TabIndex = 0
        Me.btn_Kaydet.Text = "     Kaydet"
        '
        'btn_Iptal
        '
        Me.btn_Iptal.Image = CType(resources.GetObject("btn_Iptal.Image"), System.Drawing.Image)
        Me.btn_Iptal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Iptal.Location = New System.Drawing.Point(96, 248)
        Me.btn_Iptal.Name = "btn_Iptal"
        Me.btn_Iptal.Size = New System.Drawing.Size(80, 24)
        Me.btn_Iptal.TabIndex = 0
        Me.btn_Iptal.Text = "   İptal"
        '
        'btn_Kapat
        '
        Me.btn_Kapat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_Kapat.Location = New System.Drawing.Point(360, 0)
        Me.btn_Kapat.Name = "btn_Kapat"
        Me.btn_Kapat.Size = New System.Drawing.Size(16, 23)
        Me.btn_Kapat.TabIndex = 12
        Me.btn_Kapat.Text = "X"
        '
        'AsagiIndir
        '
        Me.AsagiIndir.Enabled = False
        Me.AsagiIndir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.AsagiIndir.Location = New System.Drawing.Point(344, 0)
        Me.AsagiIndir.Name = "AsagiIndir"
        Me.AsagiIndir.Size = New System.Drawing.Size(16, 23)
        Me.AsagiIndir.TabIndex = 11
        Me.AsagiIndir.Text = "_"
        '
        'btn_Gizle
        '
        Me.btn_Gizle.Enabled = False
        Me.btn_Gizle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_Gizle.Location = New System.Drawing.Point(328, 0)
        Me.btn_Gizle.Name = "btn_Gizle"
        Me.btn_Gizle.Size = New System.Drawing.Size(16, 23)
        Me.btn_Gizle.TabIndex = 10
        Me.btn_Gizle.Text = "."
        '
        'lbl_Baslik
        '
        Me.lbl_Baslik.BackColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_Baslik.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lbl_Baslik.ForeColor = System.Drawing.SystemColors.Window
        Me.lbl_Baslik.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lbl_Baslik.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Baslik.Name = "lbl_Baslik"
        Me.lbl_Baslik.Size = New System.Drawing.Size(376, 23)
        Me.lbl_Baslik.TabIndex = 26
        Me.lbl_Baslik.Text = "      AYARLAR"
        Me.lbl_Baslik.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'FB
        '
        Me.FB.Description = "KLASORUNUZU SEÇİNİZ"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.ForeColor = System.Drawing.SystemColors.Window
        Me.Label2.Location = New System.Drawing.Point(-2, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 272)
        Me.Label2.TabIndex = 28
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.ForeColor = System.Drawing.SystemColors.Window
        Me.Label3.Location = New System.Drawing.Point(370, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 288)
        Me.Label3.TabIndex = 29
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.ForeColor = System.Drawing.SystemColors.Window
        Me.Label7.Location = New System.Drawing.Point(2, 280)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(368, 8)
        Me.Label7.TabIndex = 30
        '
        'chk_KilitledenSonraKapansin
        '
        Me.chk_KilitledenSonraKapansin.Location = New System.Drawing.Point(16, 224)
        Me.chk_KilitledenSonraKapansin.Name = "chk_KilitledenSonraKapansin"
        Me.chk_KilitledenSonraKapansin.Size = New System.Drawing.Size(336, 16)
        Me.chk_KilitledenSonraKapansin.TabIndex = 31
        Me.chk_KilitledenSonraKapansin.Text = "Klasörü kilitledikten sonra program otomatik kapansın"
        '
        'Ayarlar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.ClientSize = New System.Drawing.Size(376, 285)
        Me.Controls.Add(Me.chk_KilitledenSonraKapansin)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btn_Kapat)
        Me.Controls.Add(Me.AsagiIndir)
        Me.Controls.Add(Me.btn_Gizle)
        Me.Controls.Add(Me.lbl_Baslik)
        Me.Controls.Add(Me.btn_Iptal)
        Me.Controls.Add(Me.btn_Kaydet)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txt_Ad)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chk_SifreGirildiktenSonraPencereAcilsin)
        Me.Controls.Add(Me.btn_PrgKaldir)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Ayarlar"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Ayarlar"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
