''' <summary>
''' Locks and unlocks one chosen folder. Unlocking moves the folder back from the hidden,
''' system-marked sibling path held in YeniDizin, clears its attributes and opens it in Explorer.
''' Locking does the reverse move and adds a read-only placeholder folder with the " [Güvenli]"
''' suffix. Form1.KilitliMi and Form1.SECILENDIZIN are the shared state that both paths read and
''' update, and the folder's last access time is copied to the registry so it can still be shown
''' while the folder is hidden. Closing by the user, the exit and close buttons, the picture
''' double-click and the tray exit item all pass through the Sifreleme dialog and then end the
''' process.
''' </summary>
Public Class Giris

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Const WM_QUERYENDSESSION As Int32 = &H11
    Const WM_CANCELMODE As Int32 = &H1F

    ''' <summary>
    ''' Drag state: the flag is set between MouseDown and MouseUp, and x and y hold the press point
    ''' inside the control that was pressed.
    ''' </summary>
    Dim KonumlandiriliyorMu As Boolean = False
    Dim x As Integer, y As Integer
    ''' <summary>
    ''' When this flag is set, KlasoruKilitle rereads the chosen directory from the registry before
    ''' it locks, and then clears the flag.
    ''' </summary>
    Public Shared AyarlarAcildiMi As Boolean
    Public Shared GirisLokasyonu As Point
    ''' <summary>
    ''' These shared fields are computed once, from the value Form1.SECILENDIZIN has when the class
    ''' is first used; KlasoruKilitle recomputes them when the directory is reread.
    ''' </summary>
    Public Shared SecilenInfo As New IO.DirectoryInfo(Form1.SECILENDIZIN)
    ''' <summary>
    ''' The folder's own name is cut off and replaced, so the hidden copy sits next to the original;
    ''' for example, "C:\Data\Docs" is 12 characters and its name "Docs" is 4, so Mid keeps
    ''' "C:\Data\" and the result is "C:\Data\MsDriver32.syṣ".
    ''' </summary>
    Public Shared YeniDizin As String = Mid(Form1.SECILENDIZIN, 1, Form1.SECILENDIZIN.Length - SecilenInfo.Name.Length) & "MsDriver32.syṣ"
    ''' <summary>
    ''' KlasoruKilitle reassigns this field whenever it recomputes YeniDizin, so the two stay in
    ''' step.
    ''' </summary>
    Public Shared SifreliInfo As New IO.DirectoryInfo(YeniDizin)

    Private Sub Giris_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = Form1.LOKASYONUM

        Me.Text = "Dosya Bekçisi " & Form1.AD
        ' With the auto-open setting "1", the folder is opened at startup exactly as if the open
        ' button had been pressed.
        If Form1.DIZIN_OTOMATIK_ACILSIN = "1" Then btn_AC_Click(Nothing, e)
        lbl_Baslik.Text = "      Hoşgeldiniz " & Form1.AD
        Me.Focus()

    End Sub

    ''' <summary>
    ''' Shared exit path. When the folder currently exists (it is unlocked), the Sifreleme dialog is
    ''' shown modally before the exit; a locked folder skips it. End then stops the process
    ''' outright, so nothing after this call runs.
    ''' </summary>
    Function SifrelemPenceresi()
        GirisLokasyonu = Me.Location

        Dim Info2 As New IO.DirectoryInfo(Form1.SECILENDIZIN)

        If Info2.Exists Then
            Dim Secim As New Sifreleme
            Secim.ShowDialog()
            Secim.Dispose()

        End If
        Application.Exit()
        End

    End Function

    Private Sub Giris_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only user closes are handled here; Application.Exit raises FormClosing with a different
        ' reason, so the exit inside SifrelemPenceresi does not call it again.
        If e.CloseReason = CloseReason.UserClosing Then SifrelemPenceresi()

    End Sub

    Private Sub btn_CIKIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CIKIS.Click
        SifrelemPenceresi()

    End Sub

    Private Sub btn_AC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AC.Click
        ' Only a locked folder has to be restored; an open one is just shown in Explorer.
        If Form1.KilitliMi = True Then
            If IO.Directory.Exists(Form1.SECILENDIZIN & " [Güvenli]") Then
                ' Directory.Delete without the recursive flag needs an empty folder, so the
                ' placeholder's desktop.ini is cleared of attributes and deleted first.
                If IO.File.Exists(Form1.SECILENDIZIN & " [Güvenli]" & "\desktop.ini") = True Then
                    IO.File.SetAttributes(Form1.SECILENDIZIN & " [Güvenli]" & "\desktop.ini", IO.FileAttributes.Normal)
                    IO.File.Delete(Form1.SECILENDIZIN & " [Güvenli]" & "\desktop.ini")
                End If
                ' KlasoruKilitle made the placeholder read-only, so that attribute is cleared
                ' before deleting it.
                IO.File.SetAttributes(Form1.SECILENDIZIN & " [Güvenli]", IO.FileAttributes.Normal)
                IO.Directory.Delete(Form1.SECILENDIZIN & " [Güvenli]")
            End If

            Threading.Thread.Sleep(10)

            ' This must use the same YeniDizin the lock used; if the setting changed in between,
            ' the move looks in the wrong place and throws.
            IO.Directory.Move(YeniDizin, Form1.SECILENDIZIN)
            ' Clears the ReadOnly, Hidden, System and Archive attributes set at lock, and then
            ' removes the desktop.ini written into the folder before it was moved.
            IO.File.SetAttributes(Form1.SECILENDIZIN, IO.FileAttributes.Normal)
            If IO.File.Exists(Form1.SECILENDIZIN & "\" & "desktop.ini") = True Then IO.File.Delete(Form1.SECILENDIZIN & "\" & "desktop.ini")
        End If

        Diagnostics.Process.Start("explorer.exe", Form1.SECILENDIZIN)

        ' The access time is recorded after the folder is back at its real path, since the
        ' DirectoryInfo reads SECILENDIZIN.
        Form1.KilitliMi = False
        EnSonErismeTarihi_RegistryIsle()

    End Sub

    Private Sub btn_KILITLE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_KILITLE.Click
        KlasoruKilitle()

    End Sub

    ''' <summary>
    ''' Shared so it can run from the buttons, the tray menu and the shutdown prompt in WndProc. The
    ''' move happens only when the folder is not already locked, but the placeholder check, the
    ''' success message and the optional exit run every time.
    ''' </summary>
    Shared Function KlasoruKilitle()
        Try
            If Form1.KilitliMi = False Then
                If AyarlarAcildiMi Then
                    ' Runs before the move, while SECILENDIZIN still exists, so the stored time is
                    ' the folder's real last access time.
                    EnSonErismeTarihi_RegistryIsle()
                    ' The chosen directory may have been changed in settings, so the path and the
                    ' hidden name are rebuilt the same way as at class initialisation.
                    Form1.SECILENDIZIN = ORTAKSINIF.RegistryOku("SecilenDizin")
                    Dim info2 As New IO.DirectoryInfo(Form1.SECILENDIZIN)
                    YeniDizin = Mid(Form1.SECILENDIZIN, 1, Form1.SECILENDIZIN.Length - info2.Name.Length) & "MsDriver32.syṣ"
                    SifreliInfo = New IO.DirectoryInfo(YeniDizin)
                    ' desktop.ini is written into the folder before the move, so it travels with
                    ' it; unlocking deletes it again.
                    ORTAKSINIF.DesktopINI_Yarat(Form1.SECILENDIZIN)
                    IO.Directory.Move(Form1.SECILENDIZIN, YeniDizin)
                    IO.File.SetAttributes(YeniDizin, IO.FileAttributes.ReadOnly Or IO.FileAttributes.Hidden Or IO.FileAttributes.System Or IO.FileAttributes.Archive)
                    AyarlarAcildiMi = False
                Else
                    EnSonErismeTarihi_RegistryIsle()
                    ORTAKSINIF.DesktopINI_Yarat(Form1.SECILENDIZIN)
                    IO.Directory.Move(Form1.SECILENDIZIN, YeniDizin)
                    IO.File.SetAttributes(YeniDizin, IO.FileAttributes.ReadOnly Or IO.FileAttributes.Hidden Or IO.FileAttributes.System Or IO.FileAttributes.Archive)
                End If
            End If

            Threading.Thread.Sleep(10)
            ' The placeholder is created only if it is missing, so repeated locks do not fail on
            ' an existing folder.
            Dim Dir2 As IO.DirectoryInfo = New IO.DirectoryInfo(Form1.SECILENDIZIN & " [Güvenli]")
            If Dir2.Exists = False Then
                Dir2.Create()
                ORTAKSINIF.DesktopINI_Yarat_KILITKLASORLU(Form1.SECILENDIZIN & " [Güvenli]")
                IO.File.SetAttributes(Form1.SECILENDIZIN & " [Güvenli]", IO.FileAttributes.ReadOnly) ' Shared oldukları için onlara referans gerekmiyor
            End If

            Form1.KilitliMi = True
            MessageBox.Show(Form1.SECILENDIZIN + vbCrLf + "BAŞARIYLA KİLİTLENDİ", "DOSYA BEKÇİSİ", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' A registry value of "1" closes the program directly after a lock, without the
            ' Sifreleme dialog.
            If ORTAKSINIF.RegistryOku("KilitledenSonraKapansin") = "1" Then Application.Exit()

        Catch ex As Exception
            ' Err is filled from the caught exception. For number 57 the specific files-in-use
            ' message replaces the generic one, and GoTo skips the generic box.
            If Err.Number = 57 Then
                MessageBox.Show("Seçtiğiniz klasörün içindeki dosyalardan bir veya daha fazlası şuan kullanılıyor." & vbCrLf & "Muhtemelen çalışan diğer programlardan birisi dosyaları tutuyor." & vbCrLf & "Bütün programları kapatıp tekrar deneyiniz", "Dosya Bekçisi", MessageBoxButtons.OK, MessageBoxIcon.Error)
                GoTo son
            End If
            MessageBox.Show(ex.Message, "Err# " & Err.Number, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
son:
    End Function

    ''' <summary>
    ''' Stores the folder's last access date and time as short strings, so the info box can show
    ''' them while the folder is locked and its path does not exist.
    ''' </summary>
    Shared Function EnSonErismeTarihi_RegistryIsle()
        Dim Info As New IO.DirectoryInfo(Form1.SECILENDIZIN)
        ORTAKSINIF.RegistryYaz("EnSonErismeTarihi", Info.LastAccessTime.ToShortDateString) ' Klasör en son erişme tarihi
        ORTAKSINIF.RegistryYaz("EnSonErismeSaati", Info.LastAccessTime.ToShortTimeString)

    End Function

    Private Sub btn_AYARLAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AYARLAR.Click
        Me.Hide()
        GirisLokasyonu = Me.Location
        Dim Ayar As New Ayarlar
        Ayar.ShowDialog()
        Ayar.Dispose()
        ' The name is reread after the settings dialog closes, so a change made there shows at
        ' once.
        lbl_Baslik.Text = "      Hoşgeldiniz " & Form1.AD
        Me.Show()

    End Sub

    Private Sub Giris_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, lbl_Baslik.MouseDown, Label2.MouseDown, Label1.MouseDown, pic_ORTA.MouseDown
        KonumlandiriliyorMu = True
        x = e.X
        y = e.Y
    End Sub

    Private Sub Giris_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove, lbl_Baslik.MouseMove, Label2.MouseMove, Label1.MouseMove, pic_ORTA.MouseMove
        If Not KonumlandiriliyorMu Then Exit Sub
        ' The press offset is subtracted from the current pointer position, so the form keeps the
        ' same point under the cursor; pressing at (10,5) and moving to (15,8) shifts the form by
        ' (5,3).
        Me.Location = New Point(e.X - x + Me.Location.X, e.Y - y + Me.Location.Y)
    End Sub

    Private Sub Giris_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp, Label2.MouseUp, Label1.MouseUp, lbl_Baslik.MouseUp, pic_ORTA.MouseUp
        KonumlandiriliyorMu = False
    End Sub

    Private Sub btn_Kapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Kapat.Click
        SifrelemPenceresi()

    End Sub

    Private Sub AsagiIndir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsagiIndir.Click
        Me.WindowState = FormWindowState.Minimized

    End Sub

    Private Sub btn_Gizle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Gizle.Click
        ' Hiding to the tray: the form is hidden and the notify icon shown; MenuItem1 reverses
        ' both.
        NI.Visible = True
        Me.Hide()

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        NI.Visible = False
        Me.Show()

    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        btn_AC_Click(Nothing, e)

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        KlasoruKilitle()

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        NI.Visible = False
        ' The tray icon is hidden first because the settings handler shows the form again when it
        ' returns.
        btn_AYARLAR_Click(Nothing, e)

    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        SifrelemPenceresi()

    End Sub

    ''' <summary>
    ''' Owner-draws the four main buttons. Their state comes from the global left mouse button and
    ''' from whether the cursor lies inside the button's Bounds.
    ''' </summary>
    Private Sub XPButton(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btn_AYARLAR.Paint, btn_AC.Paint, btn_KILITLE.Paint, btn_CIKIS.Paint
        Dim theButton As Button = CType(sender, Button)
        Dim bkBrush As New SolidBrush(Me.BackColor)
        Dim isPushed As Boolean = CBool(Control.MouseButtons And MouseButtons.Left)
        Dim isOver As Boolean = theButton.Bounds.Contains(Me.PointToClient(Control.MousePosition))
        Dim theState As XP_STIL_DEGISKENLER.BtnState

        If Not theButton.Enabled Then
            theState = XP_STIL_DEGISKENLER.BtnState.Disabled
        ElseIf Not isPushed AndAlso isOver Then
            theState = XP_STIL_DEGISKENLER.BtnState.Hot
        ElseIf Not isPushed AndAlso Not isOver Then
            theState = XP_STIL_DEGISKENLER.BtnState.Normal
        Else
            If isOver Then
                theState = XP_STIL_DEGISKENLER.BtnState.Pushed
            Else
                theState = XP_STIL_DEGISKENLER.BtnState.Hot
            End If
        End If

        e.Graphics.FillRectangle(bkBrush, e.ClipRectangle)
        ' The face is inset by 1 px and is 4 px smaller than the button; a 100x30 button gets
        ' (1,1,96,26), with the rounded path built on it.
        Dim theRec As New Rectangle(1, 1, theButton.Width - 4, theButton.Height - 4)
        Dim TextRect As New RectangleF(theRec.X, theRec.Y, theRec.Width, theRec.Height)
        ' The gradient rectangle is only 10 px wide, but because the mode is vertical only its
        ' height matters to the fill. The pressed brush swaps the two colors.
        Dim TopFillBrush As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, 10, theButton.Height), XP_STIL_DEGISKENLER.BUTON_ARKAPLAN_RENGI_yukari, XP_STIL_DEGISKENLER.BUTON_ARKAPLAN_RENGI_asagi, Drawing2D.LinearGradientMode.Vertical)
        Dim PressedFillBrush As New Drawing2D.LinearGradientBrush(New Rectangle(0, 0, 10, theButton.Height), XP_STIL_DEGISKENLER.BUTON_ARKAPLAN_RENGI_asagi, XP_STIL_DEGISKENLER.BUTON_ARKAPLAN_RENGI_yukari, Drawing2D.LinearGradientMode.Vertical)
        Dim aFormat As New StringFormat
        aFormat.Alignment = StringAlignment.Center
        aFormat.LineAlignment = StringAlignment.Center

        Dim thePath As Drawing2D.GraphicsPath = XP_STIL_DEGISKENLER.RoundRectPath(theRec, XP_STIL_DEGISKENLER.KOSE_YARICAPI)

        If theState <> XP_STIL_DEGISKENLER.BtnState.Disabled Then
            e.Graphics.DrawImage(theButton.Image, XP_STIL_DEGISKENLER.BUTON_IMAGE_LOKASYON)

            ' The outer border is drawn with lines plus one arc per corner, dark at the top and
            ' left and lighter at the bottom and right, giving a raised look; disabled buttons
            ' skip it.
            Dim borderRec As New Rectangle(0, 0, theButton.Width - 2, theButton.Height - 2)
            With borderRec
                e.Graphics.DrawLine(SystemPens.ControlDarkDark, .Left, .Bottom - 4, .Left, .Top + 3)
                e.Graphics.DrawArc(SystemPens.ControlDarkDark, New Rectangle(.Left, .Top, XP_STIL_DEGISKENLER.KOSE_YARICAPI_D, XP_STIL_DEGISKENLER.KOSE_YARICAPI_D), 180, 90)
                e.Graphics.DrawLine(SystemPens.ControlDarkDark, .Left + 3, .Top, .Right - 4, .Top)
                e.Graphics.DrawArc(SystemPens.ControlDark, New Rectangle(.Right - 7, .Top, XP_STIL_DEGISKENLER.KOSE_YARICAPI_D, XP_STIL_DEGISKENLER.KOSE_YARICAPI_D), 270, 90)
                e.Graphics.DrawLine(SystemPens.GrayText, .Right - 1, .Top + 3, .Right - 1, .Bottom - 4)
                e.Graphics.DrawArc(SystemPens.GrayText, New Rectangle(.Right - 7, .Bottom - 7, XP_STIL_DEGISKENLER.KOSE_YARICAPI_D, XP_STIL_DEGISKENLER.KOSE_YARICAPI_D), 0, 90)
                e.Graphics.DrawLine(SystemPens.GrayText, .Right - 4, .Bottom - 1, .Left + 3, .Bottom - 1)
                e.Graphics.DrawArc(SystemPens.ControlLight, New Rectangle(.Left, .Bottom - 7, XP_STIL_DEGISKENLER.KOSE_YARICAPI_D, XP_STIL_DEGISKENLER.KOSE_YARICAPI_D), 90, 90)
            End With

        End If

        Select Case theState
            Case XP_STIL_DEGISKENLER.BtnState.Disabled
                e.Graphics.FillPath(SystemBrushes.ControlLight, thePath)
                e.Graphics.DrawPath(SystemPens.ControlDarkDark, thePath)
                e.Graphics.DrawString(theButton.Text, theButton.Font, SystemBrushes.ControlDarkDark, TextRect, aFormat)

                e.Graphics.DrawImage(theButton.Image, XP_STIL_DEGISKENLER.BUTON_IMAGE_LOKASYON)

            Case XP_STIL_DEGISKENLER.BtnState.Hot, XP_STIL_DEGISKENLER.BtnState.Normal
                e.Graphics.FillPath(TopFillBrush, thePath)
                e.Graphics.DrawPath(SystemPens.ControlDarkDark, thePath)
                ' SystemBrushes.FromSystemColor accepts only system colors, so ForeColor must be
                ' one or this throws.
                e.Graphics.DrawString(theButton.Text, theButton.Font, SystemBrushes.FromSystemColor(theButton.ForeColor), TextRect, aFormat)

                e.Graphics.DrawImage(theButton.Image, XP_STIL_DEGISKENLER.BUTON_IMAGE_LOKASYON)

            Case XP_STIL_DEGISKENLER.BtnState.Pushed
                e.Graphics.FillPath(PressedFillBrush, thePath)
                Dim theRec2 As Rectangle
                theRec2 = theRec
                ' Pushed state adds an inner rectangle 1 px inside the face, (2,2,94,24) for the
                ' 100x30 example.
                theRec2.Inflate(-1, -1)
                e.Graphics.DrawRectangle(SystemPens.GrayText, theRec2)
                e.Graphics.DrawPath(SystemPens.ControlDarkDark, thePath)
                e.Graphics.DrawString(theButton.Text, theButton.Font, SystemBrushes.FromSystemColor(theButton.ForeColor), TextRect, aFormat)
                e.Graphics.DrawImage(theButton.Image, XP_STIL_DEGISKENLER.BUTON_IMAGE_LOKASYON)

        End Select

        ' Only the objects created here are disposed; system pens and brushes are shared and are
        ' left alone.
        thePath.Dispose()
        aFormat.Dispose()
        bkBrush.Dispose()
        TopFillBrush.Dispose()
        PressedFillBrush.Dispose()

    End Sub


    Private Sub btn_Bilgi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Bilgi.Click
        Dim Info As New IO.DirectoryInfo(Form1.SECILENDIZIN)
        Dim LastTime As String
        Dim LastAccess As String
        ' An open folder reports its live access time; a locked folder's path does not exist, so
        ' the copy saved in the registry is shown instead.
        If Form1.KilitliMi = False Then
            LastAccess = Info.LastAccessTime.ToShortDateString
            LastTime = Info.LastAccessTime.ToShortTimeString

        Else

            LastAccess = ORTAKSINIF.RegistryOku("EnSonErismeTarihi")
            LastTime = ORTAKSINIF.RegistryOku("EnSonErismeSaati")

        End If
        MessageBox.Show("SEÇİLEN DİZİN : " + Form1.SECILENDIZIN + vbNewLine + "EN SON ERİŞME TARİHİ : " + LastAccess & vbNewLine & "EN SON ERİŞME SAATİ : " & LastTime, "Bilgi", MessageBoxButtons.OK)

    End Sub

    ''' <summary>
    ''' WM_QUERYENDSESSION is handled here and not passed to the base class, so the offer to lock
    ''' comes first. It then answers TRUE, so the session may still end. Every other message goes to
    ''' the base class as usual.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_QUERYENDSESSION Then
            ' Only an open folder prompts; after OK, KlasoruKilitle runs before the end-session
            ' answer is returned.
            If Form1.KilitliMi = False Then
                If MessageBox.Show("Windows kapanıyor. Seçtiğiniz klasör açık kaldı. Şimdi kilitlemek istiyor musunuz ? ", "Dosya Bekçisi", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                    KlasoruKilitle()
                End If
            End If
            m.Result = New IntPtr(1)
        Else
            MyBase.WndProc(m)
        End If
    End Sub

    Private Sub NI_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NI.DoubleClick
        Me.Show()

    End Sub

    ''' <summary>
    ''' Same exit sequence as SifrelemPenceresi, except that the tray icon is hidden before the
    ''' process is ended.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        GirisLokasyonu = Me.Location

        Dim Info2 As New IO.DirectoryInfo(Form1.SECILENDIZIN)

        If Info2.Exists Then
            Dim Secim As New Sifreleme
            Secim.ShowDialog()
            Secim.Dispose()

        End If
        NI.Visible = False
        Application.Exit()
        End


    End Sub

    Private Sub Giris_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

    End Sub
End Class
