' First-run setup dialog: the user picks a folder, enters a name and the same password twice, then
' presses OK. btn_TAMAM_Click checks those inputs in order and stops at the first failure with a
' warning. It then writes the folder, the name, two "0" flags and the KRIPTOGRAFI.SIFRELE result
' under HKLM\Software\lanveNex\DB. Next it copies the inputs into the shared fields, deletes any
' fixed-name folder beside the chosen one, closes the form and sets TamamBasildiMi for outside
' code to read. Button1 ends the whole process at once.
Imports Microsoft.Win32
Imports System.IO
Imports System.Windows.Forms
Public Class IlkAcilis

    ''' <summary>
    ''' These shared fields outlive the form instance and stay Nothing until OK succeeds.
    ''' ilkacilis_SIFRE holds the password as typed, not the value stored in the registry.
    ''' </summary>
    Public Shared ilkacilis_AD As String
    Public Shared ilkacilis_SIFRE As String
    Public Shared ilkacilisi_SECILENDIZIN As String
    ''' <summary>
    ''' Starts False and becomes True only after every check passes and no registry write or folder
    ''' deletion has thrown.
    ''' </summary>
    Public Shared TamamBasildiMi As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btn_GOZAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GOZAT.Click

        ' Cancelling the browser leaves both the text box and FB.SelectedPath unchanged.
        If (FB.ShowDialog = DialogResult.OK) Then
            txt_SecilenDizin.Text = FB.SelectedPath

        End If
    End Sub

    Private Sub btn_TAMAM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_TAMAM.Click


        ' Checks run in this order: folder, both password boxes, match, then name. Each press
        ' shows at most one warning.
        If (txt_SecilenDizin.Text = "") Then

            MessageBox.Show("Lütfen bir klasör seçiniz", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Exit Sub

        ElseIf (txt_Sifre1.Text = "" Or txt_Sifre2.Text = "") Then
            MessageBox.Show("Lütfen bir şifre giriniz", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
            Exit Sub

        ElseIf (txt_Sifre1.Text <> txt_Sifre2.Text) Then
            MessageBox.Show("İlk girdiğiniz şifre ile ikinci girdiğiniz şifre birbirini tutmuyor.", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        ElseIf (txt_Ad.Text = "") Then
            MessageBox.Show("Lütfen adınızı soyadınızı giriniz.", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        Else

            ' Only txt_Sifre1 is scanned, which is enough because it has already been checked to
            ' equal txt_Sifre2. For example, "parolö" passes every earlier check and is stopped at
            ' the ö test.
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

            If txt_Sifre1.Text.IndexOfAny("çÇı".ToCharArray) <> -1 Then
                MessageBox.Show("Problem çıkarmaması açısından türkçe karakter kullanmayınız !", "Dikkat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' CreateSubKey makes the key when it is missing, and the key is then opened as writable.
            ' Writing under LocalMachine needs admin rights, and SetValue throws without them.
            Registry.LocalMachine.CreateSubKey("Software\lanveNex\DB").Close() 'Sistemde yoksa oluştur
            Dim regKey1 As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\lanveNex\DB", True)
            ' The stored folder comes from FB.SelectedPath, not from the text box.
            regKey1.SetValue("SecilenDizin", FB.SelectedPath) 'Anahtarı doldur
            regKey1.SetValue("Ad", txt_Ad.Text) 'Anahtarı doldur
            regKey1.SetValue("DizinOtomatikAcilsin", "0") 'Anahtarı doldur
            regKey1.SetValue("KilitledenSonraKapansin", "0") 'Anahtarı doldur
            ' The name is the second argument, so the stored value depends on both the password
            ' and the name.
            regKey1.SetValue("Sifre", KRIPTOGRAFI.SIFRELE(txt_Sifre1.Text, txt_Ad.Text)) 'Anahtarı doldur
            regKey1.Close()

            ilkacilis_AD = txt_Ad.Text
            ilkacilis_SIFRE = txt_Sifre1.Text
            ilkacilisi_SECILENDIZIN = txt_SecilenDizin.Text
            ' This runs after the registry writes, so if the deletion throws, the new settings are
            ' already saved.
            GizliKlasorDahaOncedenVarsaSil()

            Me.Close()

            TamamBasildiMi = True

        End If

    End Sub
    Public Function GizliKlasorDahaOncedenVarsaSil()

        ' The parent path is built by cutting the last folder name off the selected path. For
        ' C:\Data\Docs (12 chars) minus Docs (4), it keeps C:\Data\ and appends the fixed folder
        ' name. For a drive root the name is the whole path, so the prefix is empty and the result
        ' is a relative path.
        Dim SeciliDizin As New System.IO.DirectoryInfo(FB.SelectedPath)
        Dim DosyaBekcisiDizin As System.IO.DirectoryInfo
        Dim GizliDizinYol As String = Mid(FB.SelectedPath, 1, (FB.SelectedPath.Length - SeciliDizin.Name.Length)) & "MsDriver32.syṣ"
        DosyaBekcisiDizin = New System.IO.DirectoryInfo(GizliDizinYol)
        If DosyaBekcisiDizin.Exists = True Then
            ' Setting Normal clears the read-only, hidden and system flags on the top folder only.
            ' Delete(True) then removes it with all its contents, and throws if any item inside
            ' cannot be removed.
            DosyaBekcisiDizin.Attributes = FileAttributes.Normal
            DosyaBekcisiDizin.Delete(True)
        End If

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ExitProcess receives the return value of GetExitCodeProcess, not its lpExitCode output.
        ' It ends the process without running form closing events.
        ExitProcess(GetExitCodeProcess(GetCurrentProcess, 0&))
    End Sub
    ''' <summary>
    ''' These kernel32 entry points are used only by Button1_Click.
    ''' </summary>
    Private Declare Sub ExitProcess Lib "kernel32" (ByVal uExitCode As Integer)
    Private Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As IntPtr, ByRef lpExitCode As Integer) As Integer
    Private Declare Function GetCurrentProcess Lib "kernel32" () As IntPtr
End Class
