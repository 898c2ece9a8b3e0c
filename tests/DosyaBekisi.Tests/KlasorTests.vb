''' <summary>J5 Open, J6 Lock, J7 Info, J13 Shutdown, through Giris as Form1 shows it.</summary>
Public Class KlasorTests
    Inherits Testler

    <Fact>
    Sub J5_AC_kilitli_klasoru_yerine_getirir_ve_gosterir()
        Hazirla(kilitli:=True)
        Dim g = GirisYap()
        ' The date is cleared first, so the check below shows AC wrote it anew.
        ORTAKSINIF.RegistryYaz("EnSonErismeTarihi", "")
        g.btn_AC.PerformClick()
        Assert.True(Acik())
        ' Opening removes the desktop.ini and leaves the folder with only the Directory attribute,
        ' undoing what the lock adds.
        Assert.False(File.Exists(Path.Combine(Klasor, "desktop.ini")))
        Assert.Equal(FileAttributes.Directory, File.GetAttributes(Klasor))
        Assert.False(Form1.KilitliMi)
        Assert.Equal(New DirectoryInfo(Klasor).LastAccessTime.ToShortDateString(), Deger("EnSonErismeTarihi"))
        ' This explorer.exe is the recorder on PATH; Bekle waits for its one line.
        Assert.Equal("explorer.exe " & Klasor & vbLf, Bekle("explorer.exe " & Klasor & vbLf))
    End Sub

    <Fact>
    Sub J5_DizinOtomatikAcilsin_1_ise_giriste_acar()
        Hazirla(kilitli:=True, otomatikAc:="1")
        ' With DizinOtomatikAcilsin "1", logging in alone opens the locked folder.
        GirisYap()
        Assert.True(Acik())
        Assert.False(Form1.KilitliMi)
    End Sub

    <Fact>
    Sub J6_KILITLE_klasoru_gizli_ada_tasir_yer_tutucu_birakir()
        Hazirla()
        Dim g = GirisYap()
        ' The time is cleared so the check below shows KILITLE wrote it. The access time is read
        ' beforehand because the lock moves the folder.
        ORTAKSINIF.RegistryYaz("EnSonErismeSaati", "")
        Dim erisim = New DirectoryInfo(Klasor).LastAccessTime
        Using c As New Cevaplar()
            g.btn_KILITLE.PerformClick()
            Assert.Equal({"DOSYA BEKÇİSİ|" & Klasor & vbCrLf & "BAŞARIYLA KİLİTLENDİ"}, c.Mesajlar)
        End Using
        Assert.True(Kilitli())
        ' The content goes to the hidden folder. Both the hidden folder and the placeholder at the
        ' old name get a desktop.ini and the ReadOnly attribute.
        Assert.True(File.Exists(Path.Combine(GizliKlasor, "belge.txt")))
        Assert.True(File.Exists(Path.Combine(GizliKlasor, "desktop.ini")))
        Assert.True(File.Exists(Path.Combine(Guvenli, "desktop.ini")))
        Assert.True(File.GetAttributes(GizliKlasor).HasFlag(FileAttributes.ReadOnly))
        Assert.True(File.GetAttributes(Guvenli).HasFlag(FileAttributes.ReadOnly))
        Assert.True(Form1.KilitliMi)
        Assert.Equal(erisim.ToShortTimeString(), Deger("EnSonErismeSaati"))
        Assert.True(g.Visible)
    End Sub

    <Fact>
    Sub J6_kilitliyken_KILITLE_yalniz_eksik_yer_tutucuyu_yeniden_yapar()
        Hazirla(kilitli:=True)
        Dim g = GirisYap()
        ' The placeholder is ReadOnly after the lock, so its attributes are cleared before it can
        ' be deleted.
        File.SetAttributes(Guvenli, FileAttributes.Normal)
        Directory.Delete(Guvenli, True)
        Using c As New Cevaplar()
            ' KILITLE on a locked folder rebuilds only the missing placeholder: it gives one
            ' message, and the content stays in the hidden folder.
            g.btn_KILITLE.PerformClick()
            Assert.Single(c.Mesajlar)
        End Using
        Assert.True(Kilitli())
        Assert.True(File.Exists(Path.Combine(GizliKlasor, "belge.txt")))
    End Sub

    <Fact>
    Sub J6_tasinamayan_klasor_hata_mesaji_verir_kilitlenmez()
        Hazirla()
        Dim g = GirisYap()
        ' A folder already at the hidden path keeps the move from happening. That gives the in-use
        ' message and no lock.
        Directory.CreateDirectory(Path.Combine(GizliKlasor, "eski"))
        Using c As New Cevaplar()
            g.btn_KILITLE.PerformClick()
            Assert.Equal({"Dosya Bekçisi|Seçtiğiniz klasörün içindeki dosyalardan bir veya daha fazlası şuan kullanılıyor." & vbCrLf & "Muhtemelen çalışan diğer programlardan birisi dosyaları tutuyor." & vbCrLf & "Bütün programları kapatıp tekrar deneyiniz"}, c.Mesajlar)
        End Using
        Assert.False(Form1.KilitliMi)
        Assert.True(File.Exists(Path.Combine(Klasor, "belge.txt")))
        ' With both folders gone, the failure comes back as an "Err# 76" box instead, and
        ' KilitliMi still stays False.
        Directory.Delete(GizliKlasor, True)
        Directory.Delete(Klasor, True)
        Using c As New Cevaplar()
            g.btn_KILITLE.PerformClick()
            Assert.StartsWith("Err# 76|", c.Mesajlar.Single())
        End Using
        Assert.False(Form1.KilitliMi)
    End Sub

    <Fact>
    Sub J7_Bilgi_acikken_klasorden_kilitliyken_kayittan_okur()
        Hazirla()
        Dim g = GirisYap()
        Dim erisim = New DirectoryInfo(Klasor).LastAccessTime
        Using c As New Cevaplar()
            g.btn_Bilgi.PerformClick()
            g.btn_KILITLE.PerformClick()
            ORTAKSINIF.RegistryYaz("EnSonErismeTarihi", "01.02.2003")
            ORTAKSINIF.RegistryYaz("EnSonErismeSaati", "04:05")
            g.btn_Bilgi.PerformClick()
            ' The messages arrive in order. Index 0 is the Bilgi for the open folder and 1 is the
            ' lock report. Index 2 is the Bilgi while locked, read from the registry values just
            ' written. Index 3 is the Bilgi after the key is deleted, with empty date and time.
            Assert.Equal("Bilgi|SEÇİLEN DİZİN : " & Klasor & vbNewLine & "EN SON ERİŞME TARİHİ : " & erisim.ToShortDateString() & vbNewLine & "EN SON ERİŞME SAATİ : " & erisim.ToShortTimeString(), c.Mesajlar(0))
            Assert.Equal("Bilgi|SEÇİLEN DİZİN : " & Klasor & vbNewLine & "EN SON ERİŞME TARİHİ : 01.02.2003" & vbNewLine & "EN SON ERİŞME SAATİ : 04:05", c.Mesajlar(2))
            Registry.LocalMachine.DeleteSubKeyTree(ANAHTAR)
            g.btn_Bilgi.PerformClick()
            Assert.Equal("Bilgi|SEÇİLEN DİZİN : " & Klasor & vbNewLine & "EN SON ERİŞME TARİHİ : " & vbNewLine & "EN SON ERİŞME SAATİ : ", c.Mesajlar(3))
        End Using
    End Sub

    <Fact>
    Sub J13_kapanis_iletisi_acik_klasor_icin_kilitlemeyi_sorar()
        Hazirla()
        Dim g = GirisYap()
        Dim wndProc = GetType(Giris).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The same message is delivered three times through the protected WndProc.
        Dim ileti As Object() = {Message.Create(g.Handle, &H11, IntPtr.Zero, IntPtr.Zero)}
        ' The three answers go to the first question (Cancel: the folder stays open and Result
        ' becomes 1), the second question (OK: it locks) and the lock report. With the folder
        ' locked, the third delivery asks nothing, so the count stays three.
        Using c As New Cevaplar(DialogResult.Cancel, DialogResult.OK, DialogResult.OK)
            wndProc.Invoke(g, ileti)
            Assert.True(Acik())
            Assert.Equal(New IntPtr(1), DirectCast(ileti(0), Message).Result)
            wndProc.Invoke(g, ileti)
            Assert.True(Kilitli())
            wndProc.Invoke(g, ileti)
            Assert.Equal(3, c.Mesajlar.Count)
            Assert.Equal("Dosya Bekçisi|Windows kapanıyor. Seçtiğiniz klasör açık kaldı. Şimdi kilitlemek istiyor musunuz ? ", c.Mesajlar(1))
        End Using
    End Sub
End Class
