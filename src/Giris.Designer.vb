Partial Class Giris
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btn_AC As System.Windows.Forms.Button
    Friend WithEvents btn_KILITLE As System.Windows.Forms.Button
    Friend WithEvents btn_AYARLAR As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_CIKIS As System.Windows.Forms.Button
    Friend WithEvents btn_Gizle As System.Windows.Forms.Button
    Friend WithEvents AsagiIndir As System.Windows.Forms.Button
    Friend WithEvents btn_Kapat As System.Windows.Forms.Button
    Friend WithEvents NI As System.Windows.Forms.NotifyIcon
    Friend WithEvents ConMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_Baslik As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_Bilgi As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pic_ORTA As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Giris))
        Me.btn_AC = New System.Windows.Forms.Button()
        Me.btn_KILITLE = New System.Windows.Forms.Button()
        Me.btn_AYARLAR = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_CIKIS = New System.Windows.Forms.Button()
        Me.btn_Gizle = New System.Windows.Forms.Button()
        Me.AsagiIndir = New System.Windows.Forms.Button()
        Me.btn_Kapat = New System.Windows.Forms.Button()
        Me.NI = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ConMenu = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.lbl_Baslik = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_Bilgi = New System.Windows.Forms.Button()
        Me.pic_ORTA = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_AC
        '
        Me.btn_AC.BackColor = System.Drawing.SystemColors.Control
        Me.btn_AC.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btn_AC.Image = CType(resources.GetObject("btn_AC.Image"), System.Drawing.Image)
        Me.btn_AC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_AC.Location = New System.Drawing.Point(26, 30)
        Me.btn_AC.Name = "btn_AC"
        Me.btn_AC.Size = New System.Drawing.Size(112, 40)
        Me.btn_AC.TabIndex = 0
        Me.btn_AC.Text = "    AÇ"
        '
        'btn_KILITLE
        '
        Me.btn_KILITLE.BackColor = System.Drawing.SystemColors.Control
        Me.btn_KILITLE.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btn_KILITLE.Image = CType(resources.GetObject("btn_KILITLE.Image"), System.Drawing.Image)
        Me.btn_KILITLE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_KILITLE.Location = New System.Drawing.Point(192, 30)
        Me.btn_KILITLE.Name = "btn_KILITLE"
        Me.btn_KILITLE.Size = New System.Drawing.Size(112, 40)
        Me.btn_KILITLE.TabIndex = 1
        Me.btn_KILITLE.Text = "       KİLİTLE"
        '
        'btn_AYARLAR
        '
        Me.btn_AYARLAR.BackColor = System.Drawing.SystemColors.Control
        Me.btn_AYARLAR.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btn_AYARLAR.Image = CType(resources.GetObject("btn_AYARLAR.Image"), System.Drawing.Image)
        Me.btn_AYARLAR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_AYARLAR.Location = New System.Drawing.Point(26, 90)
        Me.btn_AYARLAR.Name = "btn_AYARLAR"
        Me.btn_AYARLAR.Size = New System.Drawing.Size(112, 40)
        Me.btn_AYARLAR.TabIndex = 2
        Me.btn_AYARLAR.Text = "         AYARLAR"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Navy
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(165, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(3, 40)
        Me.Label2.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(39, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 3)
        Me.Label1.TabIndex = 4
        '
        'btn_CIKIS
        '
        Me.btn_CIKIS.BackColor = System.Drawing.SystemColors.Control
        Me.btn_CIKIS.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.btn_CIKIS.Image = CType(resources.GetObject("btn_CIKIS.Image"), System.Drawing.Image)
        Me.btn_CIKIS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_CIKIS.Location = New System.Drawing.Point(192, 90)
        Me.btn_CIKIS.Name = "btn_CIKIS"
        Me.btn_CIKIS.Size = New System.Drawing.Size(112, 40)
        Me.btn_CIKIS.TabIndex = 3
        Me.btn_CIKIS.Text = "         ÇIKIŞ"
        '
        'btn_Gizle
        '
        Me.btn_Gizle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_Gizle.Location = New System.Drawing.Point(281, 0)
        Me.btn_Gizle.Name = "btn_Gizle"
        Me.btn_Gizle.Size = New System.Drawing.Size(16, 23)
        Me.btn_Gizle.TabIndex = 6
        Me.btn_Gizle.Text = "."
        '
        'AsagiIndir
        '
        Me.AsagiIndir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.AsagiIndir.Location = New System.Drawing.Point(297, 0)
        Me.AsagiIndir.Name = "AsagiIndir"
        Me.AsagiIndir.Size = New System.Drawing.Size(16, 23)
        Me.AsagiIndir.TabIndex = 7
        Me.AsagiIndir.Text = "_"
        '
        'btn_Kapat
        '
        Me.btn_Kapat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_Kapat.Location = New System.Drawing.Point(313, 0)
        Me.btn_Kapat.Name = "btn_Kapat"
        Me.btn_Kapat.Size = New System.Drawing.Size(16, 23)
        Me.btn_Kapat.TabIndex = 8
        Me.btn_Kapat.Text = "X"
        '
        'NI
        '
        Me.NI.ContextMenu = Me.ConMenu
        Me.NI.Icon = CType(resources.GetObject("NI.Icon"), System.Drawing.Icon)
        Me.NI.Text = "Dosya Bekçisi"
        '
        'ConMenu
        '
        Me.ConMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem6, Me.MenuItem5, Me.MenuItem7})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Göster"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Klasörü AÇ"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Klasörü KİLİTLE"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 4
        Me.MenuItem6.Text = "-"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 5
        Me.MenuItem5.Text = "Ayarlar"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "Çıkış"
        '
        'lbl_Baslik
        '
        Me.lbl_Baslik.BackColor = System.Drawing.SystemColors.HotTrack
        Me.lbl_Baslik.ForeColor = System.Drawing.SystemColors.Window
        Me.lbl_Baslik.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Baslik.Name = "lbl_Baslik"
        Me.lbl_Baslik.Size = New System.Drawing.Size(328, 23)
        Me.lbl_Baslik.TabIndex = 9
        Me.lbl_Baslik.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.HotTrack
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.ForeColor = System.Drawing.SystemColors.Window
        Me.Label3.Location = New System.Drawing.Point(0, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(328, 8)
        Me.Label3.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.ForeColor = System.Drawing.SystemColors.Window
        Me.Label4.Location = New System.Drawing.Point(322, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 128)
        Me.Label4.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.ForeColor = System.Drawing.SystemColors.Window
        Me.Label5.Location = New System.Drawing.Point(-2, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 136)
        Me.Label5.TabIndex = 13
        '
        'btn_Bilgi
        '
        Me.btn_Bilgi.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btn_Bilgi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Bilgi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Bilgi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.btn_Bilgi.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.btn_Bilgi.Location = New System.Drawing.Point(256, 0)
        Me.btn_Bilgi.Name = "btn_Bilgi"
        Me.btn_Bilgi.Size = New System.Drawing.Size(16, 23)
        Me.btn_Bilgi.TabIndex = 14
        Me.btn_Bilgi.Text = "?"
        '
        'pic_ORTA
        '
        Me.pic_ORTA.BackColor = System.Drawing.Color.Transparent
        Me.pic_ORTA.Image = CType(resources.GetObject("pic_ORTA.Image"), System.Drawing.Image)
        Me.pic_ORTA.Location = New System.Drawing.Point(154, 68)
        Me.pic_ORTA.Name = "pic_ORTA"
        Me.pic_ORTA.Size = New System.Drawing.Size(24, 22)
        Me.pic_ORTA.TabIndex = 15
        Me.pic_ORTA.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Navy
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(179, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 3)
        Me.Label6.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Navy
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(165, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(3, 40)
        Me.Label7.TabIndex = 17
        '
        'Giris
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(329, 143)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pic_ORTA)
        Me.Controls.Add(Me.btn_Bilgi)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btn_Kapat)
        Me.Controls.Add(Me.AsagiIndir)
        Me.Controls.Add(Me.btn_Gizle)
        Me.Controls.Add(Me.lbl_Baslik)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_CIKIS)
        Me.Controls.Add(Me.btn_AC)
        Me.Controls.Add(Me.btn_KILITLE)
        Me.Controls.Add(Me.btn_AYARLAR)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Giris"
        Me.Text = "Dosya Bekçisi"
        Me.ResumeLayout(False)

    End Sub

End Class
