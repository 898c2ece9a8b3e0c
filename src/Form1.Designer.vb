Partial Class Form1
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_Sifre As System.Windows.Forms.TextBox
    Friend WithEvents btn_GIRIS As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_Sifre = New System.Windows.Forms.TextBox()
        Me.btn_GIRIS = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Şifre"
        '
        'txt_Sifre
        '
        Me.txt_Sifre.Location = New System.Drawing.Point(56, 12)
        Me.txt_Sifre.MaxLength = 9
        Me.txt_Sifre.Name = "txt_Sifre"
        Me.txt_Sifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_Sifre.Size = New System.Drawing.Size(104, 20)
        Me.txt_Sifre.TabIndex = 0
        '
        'btn_GIRIS
        '
        Me.btn_GIRIS.Location = New System.Drawing.Point(176, 10)
        Me.btn_GIRIS.Name = "btn_GIRIS"
        Me.btn_GIRIS.Size = New System.Drawing.Size(80, 24)
        Me.btn_GIRIS.TabIndex = 1
        Me.btn_GIRIS.Text = "&GİRİŞ"
        '
        'Form1
        '
        Me.AcceptButton = Me.btn_GIRIS
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.ClientSize = New System.Drawing.Size(264, 46)
        Me.Controls.Add(Me.btn_GIRIS)
        Me.Controls.Add(Me.txt_Sifre)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dosya Bekçisi"
        Me.ResumeLayout(False)

    End Sub

End Class
