''' <summary>J8 Settings and J9 Uninstall's Cancel.</summary>
Public Class AyarlarTests
    Inherits Testler

    ''' <summary>
    ''' The test name promises three things: Ayarlar shows the stored values, Kaydet writes the
    ''' edited ones, and the new password is the one Form1 reads back.
    ''' </summary>
    <Fact>
    Sub J8_Ayarlar_kayitli_degerleri_gosterir_Kaydet_yazar_yeni_sifre_gecer()
        ' With otomatikAc "1" and kapansin left at "0", Ayarlar must show its first box checked
        ' and its second unchecked, which is what gosterilen is compared with below.
        Hazirla(otomatikAc:="1")
        Dim g = GirisYap()
        Dim gosterilen As Object() = Nothing
        ' The action runs on the modal Ayarlar that btn_AYARLAR opens. It takes the shown values
        ' before changing anything. Its Kaydet click raises the one confirmation box, which the
        ' empty queue answers with OK.
        Using c As New Cevaplar(New Action(Of Form)(Sub(p)
                                                        Dim a = DirectCast(p, Ayarlar)
                                                        gosterilen = {a.txt_Ad.Text, a.txt_SecilenDizin.Text, a.chk_SifreGirildiktenSonraPencereAcilsin.Checked, a.chk_KilitledenSonraKapansin.Checked}
                                                        a.txt_EskiSifre.Text = SIFRE
                                                        a.txt_Sifre1.Text = "yeni1"
                                                        a.txt_Sifre2.Text = "yeni1"
                                                        a.chk_SifreGirildiktenSonraPencereAcilsin.Checked = False
                                                        a.chk_KilitledenSonraKapansin.Checked = True
                                                        a.btn_Kaydet.PerformClick()
                                                    End Sub))
            g.btn_AYARLAR.PerformClick()
            Assert.Equal({"Dosya Bekçisi|Yeni ayarlarınız kaydedildi."}, c.Mesajlar)
        End Using
        Assert.Equal({AD, Klasor, True, False}, gosterilen)
        ' The two boxes are stored as "0"/"1" strings. Unticking the first and ticking the second
        ' turns the stored pair from "1","0" into "0","1".
        Assert.Equal({"0", "1"}, {Deger("DizinOtomatikAcilsin"), Deger("KilitledenSonraKapansin")})
        Assert.True(Giris.AyarlarAcildiMi)
        Assert.True(g.Visible)
        ' A new Form1 reads the registry again in Load and decrypts Sifre with the stored Ad.
        ' Getting "yeni1" shows Kaydet stored the new password in a form Load can read back.
        Dim f As New Form1
        f.Show()
        Assert.Equal("yeni1", Form1.SIFRE)
    End Sub

    <Fact>
    Sub J8_Kaydet_eksik_ya_da_yanlis_girisi_mesajla_geri_cevirir()
        Hazirla()
        GirisYap()
        ' Each row holds the name, old password, new password and its repeat, with the single
        ' "caption|text" message Kaydet must give. After every row the form must still be open.
        For Each d In {({"", "", "", ""}, "Uyarı|Lütfen adınızı giriniz"),
                       ({AD, "", "yeni", ""}, "Uyarı|Lütfen bir şifre giriniz"),
                       ({AD, SIFRE, "yeni", "yeno"}, "Uyarı|Girdiğiniz yeni şifreler birbirini tutmuyor!"),
                       ({AD, "yanlis", "yeni", "yeni"}, "Uyarı|Girdiğiniz eski şifre yanlış!"),
                       ({AD, SIFRE, "yeniü", "yeniü"}, "Dikkat|Problem çıkarmaması açısından türkçe karakter kullanmayınız !")}
            Dim a As New Ayarlar
            a.Show()
            a.txt_Ad.Text = d.Item1(0)
            a.txt_EskiSifre.Text = d.Item1(1)
            a.txt_Sifre1.Text = d.Item1(2)
            a.txt_Sifre2.Text = d.Item1(3)
            Using c As New Cevaplar()
                a.btn_Kaydet.PerformClick()
                Assert.Equal({d.Item2}, c.Mesajlar)
            End Using
            Assert.True(a.Visible)
            a.Dispose()
        Next
        ' After all the rejected rows, the stored password still decrypts with the stored name to
        ' the original, and Form1's copy is unchanged.
        Assert.Equal(SIFRE, KRIPTOGRAFI.DESIFRELE(Deger("Sifre"), Deger("Ad")))
        Assert.Equal(SIFRE, Form1.SIFRE)
        Assert.False(Giris.AyarlarAcildiMi)
    End Sub

    <Fact>
    Sub J8_kilitliyken_klasor_degisirse_eskisi_acilir_sonraki_kilit_yenisini_alir()
        ' The folder is locked at the start, so changing it must first unlock the old one. That
        ' unlock is the first of the two messages expected.
        Hazirla(kilitli:=True)
        Dim yeni = Path.Combine(Kok, "Yeni")
        Directory.CreateDirectory(yeni)
        Dim g = GirisYap()
        Using c As New Cevaplar(New Action(Of Form)(Sub(p)
                                                        DirectCast(p, Ayarlar).txt_SecilenDizin.Text = yeni
                                                        DirectCast(p, Ayarlar).btn_Kaydet.PerformClick()
                                                    End Sub))
            g.btn_AYARLAR.PerformClick()
            Assert.Equal({"Dosya Bekçisi|Seçilen klasörü değiştirdiniz için eski klasörünüzün kilidi açıldı.", "Dosya Bekçisi|Yeni ayarlarınız kaydedildi."}, c.Mesajlar)
        End Using
        Assert.True(Acik())
        Assert.Equal(yeni, Deger("SecilenDizin"))
        Using New Cevaplar()
            g.btn_KILITLE.PerformClick()
        End Using
        Assert.Equal(yeni, Form1.SECILENDIZIN)
        ' The lock moves yeni away and leaves "yeni [Güvenli]" beside it. The hidden copy lands at
        ' the same GizliKlasor path used for Klasor, since Giris reads the folder once per
        ' process.
        Assert.False(Directory.Exists(yeni))
        Assert.True(Directory.Exists(yeni & " [Güvenli]"))
        Assert.True(Directory.Exists(GizliKlasor))
        ' The first folder, unlocked at the change, keeps its file.
        Assert.True(File.Exists(Path.Combine(Klasor, "belge.txt")))
        Assert.False(Giris.AyarlarAcildiMi)
        Using New Cevaplar(New Action(Of Form)(Sub(p)
                                                   DirectCast(p, Ayarlar).txt_SecilenDizin.Text = Klasor
                                                   DirectCast(p, Ayarlar).btn_Kaydet.PerformClick()
                                               End Sub))
            g.btn_AYARLAR.PerformClick()
        End Using
        ' Going back to Klasor while yeni is locked brings yeni back from the hidden path, so
        ' GizliKlasor is gone afterwards.
        Assert.True(Directory.Exists(yeni))
        Assert.False(Directory.Exists(GizliKlasor))
        Assert.True(File.Exists(Path.Combine(Klasor, "belge.txt")))
    End Sub

    <Fact>
    Sub J8_Iptal_kaydetmeden_kapatir()
        Hazirla()
        Dim a As New Ayarlar
        a.Show()
        a.txt_Ad.Text = "Başkası"
        ' Iptal closes the form, and the changed name never reaches the registry.
        a.btn_Iptal.PerformClick()
        Assert.False(a.Visible)
        Assert.Equal(AD, Deger("Ad"))
    End Sub

    <Fact>
    Sub J9_Kaldir_Iptal_ile_hicbir_sey_degismez()
        Hazirla(kilitli:=True)
        Dim a As New Ayarlar
        a.Show()
        ' Cancel answers the single question. After it nothing changes: the folder is still
        ' locked, no recorder was called and the form is still open.
        Using c As New Cevaplar(DialogResult.Cancel)
            a.btn_PrgKaldir.PerformClick()
            Assert.Single(c.Mesajlar)
        End Using
        Assert.True(Kilitli())
        Assert.Equal("", Cagri())
        Assert.True(a.Visible)
    End Sub
End Class
