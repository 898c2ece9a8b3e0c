''' <summary>
''' The jobs that end the process: J10 Exit, J6's exit after a lock and J9's uninstall, with the
''' program in a child process. Each ends by itself, with 0, only when the Sifreleme choice came
''' once or not at all.
''' </summary>
Public Class CikisTests
    Inherits Testler
    ''' <summary>
    ''' These are title patterns that xdotool matches: one for the Sifreleme choice window, one for
    ''' the lock report box.
    ''' </summary>
    Private Const SECIM As String = "^Se[^ ]*m Yap"
    Private Const MESAJ As String = "^DOSYA BEK"

    <Fact>
    Sub J10_kilitliyken_CIKIS_sormadan_cikar()
        ' The folder is locked at the start, so the exit click must ask nothing; Bitis follows it
        ' directly.
        Hazirla(kilitli:=True)
        Using p As New Calisan()
            p.GirisYap()
            p.Tikla(Calisan.GIRIS, 248, 110)
            Assert.Equal(0, p.Bitis())
        End Using
        Assert.True(Kilitli())
    End Sub

    <Fact>
    Sub J10_acikken_X_Sifreleme_sorar_Klasor_Acik_Kalsin_acik_birakir()
        Hazirla()
        Using p As New Calisan()
            p.GirisYap()
            ' This click brings up the Sifreleme window. The choice at 84,32 leaves the folder
            ' open, as Acik shows afterwards.
            p.Tikla(Calisan.GIRIS, 320, 11)
            p.Tikla(SECIM, 84, 32)
            Assert.Equal(0, p.Bitis())
        End Using
        Assert.True(Acik())
    End Sub

    <Fact>
    Sub J10_Ayarlar_Kaydet_sonrasi_CIKIS_Klasor_Acik_Kalsin_0_ile_biter()
        Hazirla()
        Using p As New Calisan()
            p.GirisYap()
            p.Tikla(Calisan.GIRIS, 82, 110)
            p.Tikla("^Ayarlar$", 240, 260)
            ' Kaydet's confirmation box is titled like Form1. After it, the exit from Giris must
            ' still end the process with 0.
            p.Onayla(Calisan.FORM1)
            p.Tikla(Calisan.GIRIS, 248, 110)
            p.Tikla(SECIM, 84, 32)
            Assert.Equal(0, p.Bitis())
        End Using
        Assert.True(Acik())
    End Sub

    <Fact>
    Sub J10_acikken_CIKIS_Klasoru_Kilitle_Cik_kilitleyip_cikar()
        Hazirla()
        Using p As New Calisan()
            p.GirisYap()
            p.Tikla(Calisan.GIRIS, 248, 110)
            p.Tikla(SECIM, 220, 32)
            ' The choice at 220,32 locks the folder, and its report box must be confirmed before
            ' the process ends.
            p.Onayla(MESAJ)
            Assert.Equal(0, p.Bitis())
        End Using
        Assert.True(Kilitli())
    End Sub

    <Fact>
    Sub J10_Sifreleme_secim_yapilmadan_kapatilirsa_uyarir()
        Hazirla()
        Dim s As New Sifreleme
        s.Show()
        Using c As New Cevaplar()
            ' Closing Sifreleme without a choice only warns; the folder stays open.
            s.Close()
            Assert.Equal({"Uyarı|Herhangi bir seçim yapmadan çıkış yaptınız!"}, c.Mesajlar)
        End Using
        Assert.True(Acik())
    End Sub

    <Fact>
    Sub J6_KilitledenSonraKapansin_1_ise_kilitleyince_cikar()
        ' With KilitledenSonraKapansin "1", locking alone ends the process once its report is
        ' confirmed.
        Hazirla(kapansin:="1")
        Using p As New Calisan()
            p.GirisYap()
            p.Tikla(Calisan.GIRIS, 248, 50)
            p.Onayla(MESAJ)
            Assert.Equal(0, p.Bitis())
        End Using
        Assert.True(Kilitli())
    End Sub

    <Fact>
    Sub J9_Programi_Kaldir_klasoru_acar_MsiExec_calistirir_cikar()
        Hazirla(kilitli:=True)
        Using p As New Calisan()
            p.GirisYap()
            p.Tikla(Calisan.GIRIS, 82, 110)
            p.Tikla("^Ayarlar$", 304, 67)
            ' Two boxes titled like Form1 are confirmed. The process then opens the folder in
            ' explorer, runs MsiExec and ends.
            p.Onayla(Calisan.FORM1)
            p.Onayla(Calisan.FORM1)
            Assert.Equal(0, p.Bitis())
        End Using
        Assert.True(Acik())
        Dim beklenen = "explorer.exe " & Klasor & vbLf & "MsiExec.exe /x{E19CA2E9-3202-404E-9D5B-9C82EDC0070D} /qb+" & vbLf
        ' The recorders run as separate processes, so Bekle polls the log until it holds both
        ' calls in this order.
        Assert.Equal(beklenen, Bekle(beklenen))
    End Sub
End Class
