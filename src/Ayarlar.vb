Imports System.Drawing.Drawing2D

''' <summary>
''' Settings window for the folder-lock program: it loads and saves the user's name, password,
''' chosen folder and two option flags under a LocalMachine registry key, can uninstall the program,
''' and paints its own Save and Cancel buttons.
''' </summary>
Public Class Ayarlar

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region


    ''' <summary>
    ''' True only between a mouse-down and mouse-up on the form or its title label; while it is set,
    ''' mouse moves drag the window.
    ''' </summary>
    Private KonumlandiriliyorMu As Boolean = False
    ''' <summary>
    ''' Cursor offset inside the form or label at the moment the drag started; each move shifts the
    ''' form so this point stays under the cursor.
    ''' </summary>
    Private x, y As Integer
    ''' <summary>
    ''' Registry text for the "open folder after password" option; only "1" ticks its checkbox, and
    ''' any other value or a missing value leaves it unticked.
    ''' </summary>
    Dim DizinOtomatikAcilsinMi As String

    ''' <summary>
    ''' The same handler serves the form and the title label, so either one can start a drag.
    ''' </summary>
    Private Sub Ayarlar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, lbl_Baslik.MouseDown
        KonumlandiriliyorMu = True
        x = e.X
        y = e.Y
    End Sub

    Private Sub Ayarlar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove, lbl_Baslik.MouseMove
        If Not KonumlandiriliyorMu Then
            Exit Sub
        Else
            ' Adds the cursor's movement since mouse-down to the current location. Example:
            ' pressed at (10,5), now at (15,8), form at (100,200) gives (105,203).
            Me.Location = New Point(e.X - x + Me.Location.X, e.Y - y + Me.Location.Y)
        End If
    End Sub

    Private Sub Ayarlar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp, lbl_Baslik.MouseUp
        KonumlandiriliyorMu = False
    End Sub

    ''' <summary>
    ''' Places the window where the login form records its location, then fills the controls from
    ''' the registry key that the Save handler writes back to.
    ''' </summary>
    Private Sub Ayarlar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = Giris.GirisLokasyonu
        Dim RegDB As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\lanveNex\DB")
        DizinOtomatikAcilsinMi = RegDB.GetValue("DizinOtomatikAcilsin")
        txt_Ad.Text = RegDB.GetValue("Ad")
        txt_SecilenDizin.Text = RegDB.GetValue("SecilenDizin")
        RegDB.Close()
        If DizinOtomatikAcilsinMi = "1" Then
            chk_SifreGirildiktenSonraPencereAcilsin.Checked = True
        Else : chk_SifreGirildiktenSonraPencereAcilsin.Checked = False
        End If
        ' Unlike the other values, this flag is read through ORTAKSINIF.RegistryOku rather than
        ' the key opened above.
        If ORTAKSINIF.RegistryOku("KilitledenSonraKapansin") = "1" Then
            chk_KilitledenSonraKapansin.Checked = True
        Else : chk_KilitledenSonraKapansin.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Uninstalls after confirmation and, when it can, first returns the chosen folder to its
    ''' normal, unlocked state so it survives the uninstall.
    ''' </summary>
    Private Sub btn_PrgKaldir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PrgKaldir.Click
        If MessageBox.Show("Dosya Bekçisi, sisteminizden kaldırılmak üzeredir. Devam etmek istiyor musunuz?", "Dosya Bekçisi", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Try
            ' If the chosen path already exists as a folder, it is treated as unlocked and only
            ' shown in Explorer.
            Dim info As New System.IO.DirectoryInfo(Form1.SECILENDIZIN)
            If info.Exists Then
                System.Diagnostics.Process.Start("explorer.exe", Form1.SECILENDIZIN)
            Else
                ' If the locked copy is missing as well, there is nothing to restore, so control
                ' jumps straight to the uninstall.
                If Not Giris.SifreliInfo.Exists Then GoTo Kaldir
                ' Unlock sequence, repeated in the Save handler: remove the " [Güvenli]" sibling
                ' folder and its desktop.ini, move the locked directory back to the chosen path,
                ' clear its attributes and delete its desktop.ini.
                If System.IO.Directory.Exists(Form1.SECILENDIZIN & " [Güvenli]") Then
                    If System.IO.File.Exists(Form1.SECILENDIZIN & " [Güvenli]\desktop.ini") Then
                        System.IO.File.SetAttributes(Form1.SECILENDIZIN & " [Güvenli]\desktop.ini", System.IO.FileAttributes.Normal)
                        System.IO.File.Delete(Form1.SECILENDIZIN & " [Güvenli]\desktop.ini")
                    End If
                    ' Attributes are reset to Normal first, because Directory.Delete fails on
                    ' read-only entries.
                    System.IO.File.SetAttributes(Form1.SECILENDIZIN & " [Güvenli]", System.IO.FileAttributes.Normal)
                    System.IO.Directory.Delete(Form1.SECILENDIZIN & " [Güvenli]")
                End If
                System.Threading.Thread.Sleep(10)
                Giris.SifreliInfo.MoveTo(Form1.SECILENDIZIN)
                System.IO.File.SetAttributes(Form1.SECILENDIZIN, System.IO.FileAttributes.Normal)
                If System.IO.File.Exists(Form1.SECILENDIZIN & "\desktop.ini") Then System.IO.File.Delete(Form1.SECILENDIZIN & "\desktop.ini")
            End If
            ' Both the unlocked and the just-restored cases reach this line, so the folder is
            ' shown and the lock flag cleared before the uninstall starts.
            System.Diagnostics.Process.Start("explorer.exe", Form1.SECILENDIZIN)
            Form1.KilitliMi = False
            Me.Focus()
            System.Threading.Thread.Sleep(10)
            MessageBox.Show("Seçmiş olduğunuz klasör açıldı. Program kaldırılırken klasörünüz yerinde bırakılacak.", "Dosya Bekçisi", MessageBoxButtons.OK, MessageBoxIcon.Information)
Kaldir:
            ' Runs Windows Installer uninstall (/x) for the product code, with a basic interface
            ' (/qb+). The process is started and not waited on; this application then ends at
            ' once.
            System.Diagnostics.Process.Start("MsiExec.exe", "/x{E19CA2E9-3202-404E-9D5B-9C82EDC0070D} /qb+")
            Application.Exit()
            End
        Catch ex As Exception
            ' Any IO failure during unlocking is shown and the uninstall is not started, so the
            ' program stays installed and keeps running.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Validates input, applies the new password and name, unlocks the old folder if the folder
    ''' changed, then writes every setting to the registry and closes.
    ''' </summary>
    Private Sub btn_Kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Kaydet.Click
        If txt_Ad.Text = "" Then
            MessageBox.Show("Lütfen adınızı giriniz", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The password block is entered only if any of the three password boxes has text. If all
        ' are empty, the stored password stays the same but is still re-encrypted below.
        If txt_EskiSifre.Text <> "" Or txt_Sifre1.Text <> "" Or txt_Sifre2.Text <> "" Then
            If txt_Sifre1.Text = "" Or txt_Sifre2.Text = "" Then
                MessageBox.Show("Lütfen bir şifre giriniz", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If txt_Sifre1.Text <> txt_Sifre2.Text Then
                MessageBox.Show("Girdiğiniz yeni şifreler birbirini tutmuyor!", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' This check comes after the new-password checks, so an empty or mismatched new
            ' password is reported before a wrong old one.
            If txt_EskiSifre.Text <> Form1.SIFRE Then
                MessageBox.Show("Girdiğiniz eski şifre yanlış!", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Only the new password is screened for Turkish letters, and only after the old
            ' password has been verified.
            If txt_Sifre1.Text.IndexOf("ş") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txt_Sifre1.Text.IndexOf("Ş") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txt_Sifre1.Text.IndexOf("Ğ") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txt_Sifre1.Text.IndexOf("ğ") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txt_Sifre1.Text.IndexOf("Ö") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txt_Sifre1.Text.IndexOf("ö") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txt_Sifre1.Text.IndexOf("İ") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txt_Sifre1.Text.IndexOf("ü") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If txt_Sifre1.Text.IndexOf("Ü") <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' These three letters are tested together through IndexOfAny instead of one check per
            ' letter.
            If txt_Sifre1.Text.IndexOfAny("çÇı".ToCharArray) <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Form1.SIFRE = txt_Sifre1.Text
        End If

        ' Set before the registry write, so SIFRELE below receives the new name when the name has
        ' changed.
        Form1.AD = txt_Ad.Text

        ' A changed folder while locked is unlocked first. Otherwise the registry would point at
        ' the new path while the old folder stayed in its locked form.
        If Form1.SECILENDIZIN <> txt_SecilenDizin.Text Then
            If Form1.KilitliMi Then
                If System.IO.Directory.Exists(Form1.SECILENDIZIN & " [Güvenli]") Then
                    If System.IO.File.Exists(Form1.SECILENDIZIN & " [Güvenli]\desktop.ini") Then
                        System.IO.File.SetAttributes(Form1.SECILENDIZIN & " [Güvenli]\desktop.ini", System.IO.FileAttributes.Normal)
                        System.IO.File.Delete(Form1.SECILENDIZIN & " [Güvenli]\desktop.ini")
                    End If
                    System.IO.File.SetAttributes(Form1.SECILENDIZIN & " [Güvenli]", System.IO.FileAttributes.Normal)
                    System.IO.Directory.Delete(Form1.SECILENDIZIN & " [Güvenli]")
                End If
                System.Threading.Thread.Sleep(10)
                ' Giris.SifreliInfo still refers to the locked copy of the old folder, so the move
                ' restores it to the old path, which Form1.SECILENDIZIN has not yet replaced.
                Giris.SifreliInfo.MoveTo(Form1.SECILENDIZIN)
                System.IO.File.SetAttributes(Form1.SECILENDIZIN, System.IO.FileAttributes.Normal)
                If System.IO.File.Exists(Form1.SECILENDIZIN & "\desktop.ini") Then System.IO.File.Delete(Form1.SECILENDIZIN & "\desktop.ini")
                Form1.KilitliMi = False
                MessageBox.Show("Seçilen klasörü değiştirdiniz için eski klasörünüzün kilidi açıldı.", "Dosya Bekçisi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' Opens the key writable; writing under LocalMachine needs sufficient rights, and any
        ' failure here is not caught.
        Dim Yazici As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\lanveNex\DB", True)
        Yazici.SetValue("SecilenDizin", txt_SecilenDizin.Text)
        ' Form1.SIFRE holds the plain password (the new one if it was changed) and is stored only
        ' in its encrypted form.
        Yazici.SetValue("Sifre", KRIPTOGRAFI.SIFRELE(Form1.SIFRE, Form1.AD))
        Yazici.SetValue("Ad", txt_Ad.Text)
        ' The flags are stored as "1" or "0" strings, the same values the Load handler compares
        ' against.
        If chk_SifreGirildiktenSonraPencereAcilsin.Checked Then Yazici.SetValue("DizinOtomatikAcilsin", "1") Else Yazici.SetValue("DizinOtomatikAcilsin", "0")
        If chk_KilitledenSonraKapansin.Checked Then Yazici.SetValue("KilitledenSonraKapansin", "1") Else Yazici.SetValue("KilitledenSonraKapansin", "0")
        Yazici.Close()

        MessageBox.Show("Yeni ayarlarınız kaydedildi.", "Dosya Bekçisi", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Set only on a successful save; Cancel, the close button and double-clicking the picture
        ' all close the form without setting it.
        Giris.AyarlarAcildiMi = True
        Me.Close()
    End Sub

    Private Sub btn_Iptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Iptal.Click
        Me.Close()
    End Sub

    Private Sub btn_Kapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Kapat.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Owner-drawn paint for the Save and Cancel buttons: it works out a visual state from mouse
    ''' and enabled status, then draws the border, a rounded gradient face, the centred text and the
    ''' button image.
    ''' </summary>
    Private Sub XPButton(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btn_Kaydet.Paint, btn_Iptal.Paint
        ' Late-bound name check; BUTON_IMAGE_LOKASYON is shared state outside this form, so it is
        ' set again on every paint for the button being drawn.
        If sender.name = "btn_Iptal" Then BUTON_IMAGE_LOKASYON = New Point(-2, -4)
        If sender.name = "btn_Kaydet" Then BUTON_IMAGE_LOKASYON = New Point(6, 4)

        Dim btn As Button = CType(sender, Button)
        Dim brush As New SolidBrush(Me.BackColor)
        ' Pressed means the left button is down anywhere. btn.Bounds is in the parent's
        ' coordinates, so the cursor is converted to the form's client coordinates, which matches
        ' when the button sits directly on the form.
        Dim isPressed As Boolean = ((Control.MouseButtons And MouseButtons.Left) <> 0)
        Dim IsMouseOver As Boolean = btn.Bounds.Contains(Me.PointToClient(System.Windows.Forms.Control.MousePosition))
        Dim state As BtnState

        ' State table: disabled wins; released gives Hot over the button and Normal elsewhere;
        ' pressed gives Pushed over the button and Hot when dragged off it.
        If Not btn.Enabled Then
            state = BtnState.Disabled
        ElseIf Not isPressed Then
            If IsMouseOver Then state = BtnState.Hot Else state = BtnState.Normal
        Else
            If IsMouseOver Then state = BtnState.Pushed Else state = BtnState.Hot
        End If


        ' Clears the damaged area with the form colour so the rounded corners show the form behind
        ' them.
        e.Graphics.FillRectangle(brush, e.ClipRectangle)

        ' Example: a 75×23 button gives a face of 71×19 starting at (1,1), leaving a margin for
        ' the border drawn outside it.
        Dim innerRect As Rectangle = New Rectangle(1, 1, btn.Width - 4, btn.Height - 4)

        Dim TextRect As RectangleF = New RectangleF(innerRect.X, innerRect.Y, innerRect.Width, innerRect.Height)
        ' The two gradients use the same colours in reverse order, so a pushed button looks
        ' inverted. The 10-pixel width does not matter for a vertical gradient.
        Dim TopFillBrush As New LinearGradientBrush(New Rectangle(0, 0, 10, btn.Height), BUTON_ARKAPLAN_RENGI_yukari, BUTON_ARKAPLAN_RENGI_asagi, LinearGradientMode.Vertical)
        Dim PressedFillBrush As New LinearGradientBrush(New Rectangle(0, 0, 10, btn.Height), BUTON_ARKAPLAN_RENGI_asagi, BUTON_ARKAPLAN_RENGI_yukari, LinearGradientMode.Vertical)

        Dim sformat As New StringFormat()
        sformat.Alignment = StringAlignment.Center
        sformat.LineAlignment = StringAlignment.Center

        Dim path As GraphicsPath = RoundRectPath(innerRect, KOSE_YARICAPI)
        ' Enabled buttons get the shaded outer border: dark top-left lines and arcs, grey
        ' bottom-right, and a light bottom-left arc.
        If state <> BtnState.Disabled Then
            e.Graphics.DrawImage(btn.Image, BUTON_IMAGE_LOKASYON)

            Dim borderRect As New Rectangle(0, 0, btn.Width - 2, btn.Height - 2)
            e.Graphics.DrawLine(SystemPens.ControlDarkDark, borderRect.Left, borderRect.Bottom - 4, borderRect.Left, borderRect.Top + 3)
            e.Graphics.DrawArc(SystemPens.ControlDarkDark, New Rectangle(borderRect.Left, borderRect.Top, KOSE_YARICAPI_D, KOSE_YARICAPI_D), 180, 90)

            e.Graphics.DrawLine(SystemPens.ControlDarkDark, borderRect.Left + 3, borderRect.Top, borderRect.Right - 4, borderRect.Top)
            e.Graphics.DrawArc(SystemPens.ControlDark, New Rectangle(borderRect.Right - 7, borderRect.Top, KOSE_YARICAPI_D, KOSE_YARICAPI_D), 270, 90)

            e.Graphics.DrawLine(SystemPens.GrayText, borderRect.Right - 1, borderRect.Top + 3, borderRect.Right - 1, borderRect.Bottom - 4)
            e.Graphics.DrawArc(SystemPens.GrayText, New Rectangle(borderRect.Right - 7, borderRect.Bottom - 7, KOSE_YARICAPI_D, KOSE_YARICAPI_D), 0, 90)

            e.Graphics.DrawLine(SystemPens.GrayText, borderRect.Right - 4, borderRect.Bottom - 1, borderRect.Left + 3, borderRect.Bottom - 1)
            e.Graphics.DrawArc(SystemPens.ControlLight, New Rectangle(borderRect.Left, borderRect.Bottom - 7, KOSE_YARICAPI_D, KOSE_YARICAPI_D), 90, 90)
        End If
        Select Case state
            Case BtnState.Disabled
                e.Graphics.FillPath(SystemBrushes.ControlLight, path)
                e.Graphics.DrawPath(SystemPens.ControlDarkDark, path)
                e.Graphics.DrawString(btn.Text, btn.Font, SystemBrushes.ControlDarkDark, TextRect, sformat)
                e.Graphics.DrawImage(btn.Image, BUTON_IMAGE_LOKASYON)
            ' Normal and Hot are drawn the same way; the two states differ only in how they are
            ' chosen above.
            Case BtnState.Normal, BtnState.Hot
                e.Graphics.FillPath(TopFillBrush, path)
                e.Graphics.DrawPath(SystemPens.ControlDarkDark, path)
                e.Graphics.DrawString(btn.Text, btn.Font, SystemBrushes.FromSystemColor(btn.ForeColor), TextRect, sformat)
                e.Graphics.DrawImage(btn.Image, BUTON_IMAGE_LOKASYON)
            Case BtnState.Pushed
                e.Graphics.FillPath(PressedFillBrush, path)
                ' The pushed look adds an inner grey rectangle, one pixel inside the face.
                Dim focusBounds As Rectangle = innerRect
                focusBounds.Inflate(-1, -1)
                e.Graphics.DrawRectangle(SystemPens.GrayText, focusBounds)
                e.Graphics.DrawPath(SystemPens.ControlDarkDark, path)
                e.Graphics.DrawString(btn.Text, btn.Font, SystemBrushes.FromSystemColor(btn.ForeColor), TextRect, sformat)
                e.Graphics.DrawImage(btn.Image, BUTON_IMAGE_LOKASYON)
        End Select
        ' Frees only the GDI+ objects created in this handler; the system pens and brushes are
        ' shared and are not disposed.
        path.Dispose()
        sformat.Dispose()

        brush.Dispose()
        TopFillBrush.Dispose()
        PressedFillBrush.Dispose()
    End Sub

    Private Sub btn_GOZAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GOZAT.Click
        ' The text box changes only when the dialog returns OK; the chosen path takes effect only
        ' when Save is pressed.
        If (FB.ShowDialog() = Windows.Forms.DialogResult.OK) Then txt_SecilenDizin.Text = FB.SelectedPath
    End Sub

    ''' <summary>
    ''' Shows the full path in a message box, which helps when a long path is cut off in the box.
    ''' </summary>
    Private Sub txt_SecilenDizin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_SecilenDizin.Click
        MessageBox.Show(txt_SecilenDizin.Text, "Seçilen Dizin")
    End Sub

End Class
