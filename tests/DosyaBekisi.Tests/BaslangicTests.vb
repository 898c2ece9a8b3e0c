''' <summary>J1 Start, J2 First-run setup, J3 First-run exit, J4 Log in.</summary>
Public Class BaslangicTests
    Inherits Testler

    <Fact>
    Sub J1_Form1_ayarlari_okur_kilidi_klasorden_anlar()
        Hazirla(kilitli:=True, otomatikAc:="1")
        ' The fields are cleared first and KilitliMi is set False, so each assertion shows that
        ' Load itself set the value.
        Form1.AD = Nothing
        Form1.SIFRE = Nothing
        Form1.SECILENDIZIN = Nothing
        Form1.KilitliMi = False
        Dim f As New Form1
        f.Show()
        Assert.Equal(AD, Form1.AD)
        ' The stored Sifre is encrypted with Ad, so a match shows Load decrypted it with the name
        ' it had just read.
        Assert.Equal(SIFRE, Form1.SIFRE)
        Assert.Equal(Klasor, Form1.SECILENDIZIN)
        Assert.Equal("1", Form1.DIZIN_OTOMATIK_ACILSIN)
        ' Hazirla locked the folder, so SECILENDIZIN no longer exists and Load derives KilitliMi
        ' as True from that alone.
        Assert.True(Form1.KilitliMi)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Sub J1_J2_ilk_acilista_IlkAcilis_kurar_Form1_sonucunu_alir()
        Hazirla()
        Registry.LocalMachine.DeleteSubKeyTree(ANAHTAR)
        ' The hidden folder is made beforehand. Its absence afterwards shows that the first-run
        ' setup removes a leftover one.
        Directory.CreateDirectory(GizliKlasor)
        Dim f As New Form1
        ' With the key deleted, Load shows IlkAcilis modally; the action fills it in and clicks
        ' TAMAM. IlkAcilis must be the only modal window seen.
        Using c As New Cevaplar(New Action(Of Form)(Sub(p)
                                                        Dim il = DirectCast(p, IlkAcilis)
                                                        il.FB.SelectedPath = Klasor
                                                        il.txt_SecilenDizin.Text = Klasor
                                                        il.txt_Sifre1.Text = "yeni12"
                                                        il.txt_Sifre2.Text = "yeni12"
                                                        il.txt_Ad.Text = "Ayşe"
                                                        il.btn_TAMAM.PerformClick()
                                                    End Sub))
            f.Show()
            Assert.Equal({"IlkAcilis"}, c.Pencereler)
        End Using
        Assert.True(IlkAcilis.TamamBasildiMi)
        Assert.Equal("Ayşe", Form1.AD)
        Assert.Equal("yeni12", Form1.SIFRE)
        Assert.Equal(Klasor, Form1.SECILENDIZIN)
        Assert.False(Form1.KilitliMi)
        Assert.True(f.Visible)
        Assert.False(Directory.Exists(GizliKlasor))
        ' These are the settings written by setup: the chosen folder, the name, the password
        ' encrypted with that name, and both flags as "0".
        Assert.Equal({Klasor, "Ayşe", "yeni12", "0", "0"}, {Deger("SecilenDizin"), Deger("Ad"), KRIPTOGRAFI.DESIFRELE(Deger("Sifre"), "Ayşe"), Deger("DizinOtomatikAcilsin"), Deger("KilitledenSonraKapansin")})
    End Sub

    <Fact>
    Sub J1_kurulum_bitmeden_kapanirsa_Form1_kapanir()
        Hazirla()
        Registry.LocalMachine.DeleteSubKeyTree(ANAHTAR)
        Dim f As New Form1
        ' Closing IlkAcilis without TAMAM leaves TamamBasildiMi False. Load then closes Form1
        ' during Show, and no key is written.
        Using New Cevaplar(New Action(Of Form)(Sub(p) p.Close()))
            f.Show()
        End Using
        Assert.False(IlkAcilis.TamamBasildiMi)
        Assert.True(f.IsDisposed)
        Assert.Null(Registry.LocalMachine.OpenSubKey(ANAHTAR))
    End Sub

    <Fact>
    Sub J2_TAMAM_eksik_ya_da_yanlis_girisi_mesajla_geri_cevirir()
        Hazirla()
        Registry.LocalMachine.DeleteSubKeyTree(ANAHTAR)
        ' Each row holds the folder, password, repeat and name, with the one message TAMAM must
        ' give. The form stays open, and no key is written after any row.
        For Each d In {({"", "abc", "abc", "Ali"}, "Uyarı|Lütfen bir klasör seçiniz"),
                       ({Klasor, "", "abc", "Ali"}, "Uyarı|Lütfen bir şifre giriniz"),
                       ({Klasor, "abc", "abd", "Ali"}, "Uyarı|İlk girdiğiniz şifre ile ikinci girdiğiniz şifre birbirini tutmuyor."),
                       ({Klasor, "abc", "abc", ""}, "Uyarı|Lütfen adınızı soyadınızı giriniz."),
                       ({Klasor, "abş", "abş", "Ali"}, "Dikkat|Problem çıkarmaması açısından türkçe karakter kullanmayınız !")}
            Dim il As New IlkAcilis
            il.Show()
            il.txt_SecilenDizin.Text = d.Item1(0)
            il.txt_Sifre1.Text = d.Item1(1)
            il.txt_Sifre2.Text = d.Item1(2)
            il.txt_Ad.Text = d.Item1(3)
            Using c As New Cevaplar()
                il.btn_TAMAM.PerformClick()
                Assert.Equal({d.Item2}, c.Mesajlar)
            End Using
            Assert.True(il.Visible)
            il.Dispose()
        Next
        Assert.False(IlkAcilis.TamamBasildiMi)
        Assert.Null(Registry.LocalMachine.OpenSubKey(ANAHTAR))
    End Sub

    <Fact>
    Sub J3_IlkAcilis_CIKIS_sureci_ExitProcess_ile_bitirir()
        Hazirla()
        Registry.LocalMachine.DeleteSubKeyTree(ANAHTAR)
        ' The flush makes the deletion reach the registry files before the child process starts;
        ' the child shares this run's MONO_REGISTRY_PATH.
        Registry.LocalMachine.OpenSubKey("Software\lanveNex").Flush()
        Using p As New Calisan()
            ' With no key, the child starts in first-run setup. The click lands at 278,311 in the
            ' window titled like Form1, and the process must then end by itself.
            p.Tikla(Calisan.FORM1, 278, 311)
            ' ExitProcess takes what GetExitCodeProcess gives once it has a place for the code: TRUE.
            Assert.Equal(1, p.Bitis())
        End Using
    End Sub

    <Fact>
    Sub J4_dogru_sifre_Girisi_acar_bos_ya_da_yanlis_sifre_uyarir()
        Hazirla()
        Dim f As New Form1
        f.Show()
        ' Giris must open at the location set here, carried over through LOKASYONUM.
        f.Location = New Point(120, 80)
        Using c As New Cevaplar()
            ' An empty password and then a wrong one each give one warning. Form1 stays visible
            ' and no Giris is opened.
            f.btn_GIRIS.PerformClick()
            f.txt_Sifre.Text = "yanlis"
            f.btn_GIRIS.PerformClick()
            Assert.Equal({"Uyarı|Lütfen şifrenizi giriniz", "Uyarı|Girdiğiniz şifre yanlış!"}, c.Mesajlar)
        End Using
        Assert.True(f.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of Giris)())
        f.txt_Sifre.Text = SIFRE
        ' The right password hides Form1 and shows exactly one Giris, titled and greeted with the
        ' stored name.
        f.btn_GIRIS.PerformClick()
        Dim g = Application.OpenForms.OfType(Of Giris)().Single()
        Assert.False(f.Visible)
        Assert.Equal(New Point(120, 80), g.Location)
        Assert.Equal("Dosya Bekçisi " & AD, g.Text)
        Assert.Equal("      Hoşgeldiniz " & AD, g.lbl_Baslik.Text)
    End Sub
End Class
