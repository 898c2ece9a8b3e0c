Imports Microsoft.Win32
''' <summary>
''' Start form. Reads the settings into the shared fields below, which Giris, Ayarlar and
''' Sifreleme use, then asks for the password before Giris is shown.
''' </summary>
Public Class Form1

    Public Shared SECILENDIZIN As String
    Public Shared AD As String
    Public Shared SIFRE As String
    Public Shared DIZIN_OTOMATIK_ACILSIN As String
    ''' <summary>
    ''' True while the folder is away from SECILENDIZIN, that is, moved to its hidden name.
    ''' </summary>
    Public Shared KilitliMi As Boolean
    Public Shared LOKASYONUM As Point

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        XP_STIL_DEGISKENLER.BUTON_ARKAPLAN_RENGI_yukari = Color.White
        XP_STIL_DEGISKENLER.BUTON_ARKAPLAN_RENGI_asagi = Color.LightSteelBlue

        Dim RegDB As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\lanveNex\DB")
        If RegDB Is Nothing Then
            ' First run: IlkAcilis writes the key. Without TAMAM there are no settings to go on.
            Dim Ilk As New IlkAcilis
            Ilk.ShowDialog()
            If IlkAcilis.TamamBasildiMi = False Then
                Me.Close()
                Exit Sub
            End If
            AD = IlkAcilis.ilkacilis_AD
            SIFRE = IlkAcilis.ilkacilis_SIFRE
            SECILENDIZIN = IlkAcilis.ilkacilisi_SECILENDIZIN
        Else
            AD = RegDB.GetValue("Ad")
            SIFRE = KRIPTOGRAFI.DESIFRELE(RegDB.GetValue("Sifre"), AD)
            SECILENDIZIN = RegDB.GetValue("SecilenDizin")
            DIZIN_OTOMATIK_ACILSIN = RegDB.GetValue("DizinOtomatikAcilsin")
            RegDB.Close()
        End If
        KilitliMi = Not IO.Directory.Exists(SECILENDIZIN)

    End Sub

    Private Sub btn_GIRIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_GIRIS.Click
        If txt_Sifre.Text = "" Then
            MessageBox.Show("Lütfen şifrenizi giriniz", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txt_Sifre.Text <> SIFRE Then
            MessageBox.Show("Girdiğiniz şifre yanlış!", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txt_Sifre.Text = ""
            Exit Sub
        End If

        LOKASYONUM = Me.Location
        Me.Hide()
        Dim G As New Giris
        G.Show()

    End Sub
End Class
