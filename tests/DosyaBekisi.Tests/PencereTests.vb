''' <summary>J11 Tray and J12 Window.</summary>
Public Class PencereTests
    Inherits Testler

    <Fact>
    Sub J11_nokta_tepsiye_gizler_Goster_ve_cift_tik_geri_getirir()
        Hazirla()
        Dim g = GirisYap()
        ' btn_Gizle hides Giris and shows the tray icon. MenuItem1 and a double click on the icon
        ' each bring Giris back.
        g.btn_Gizle.PerformClick()
        Assert.False(g.Visible)
        Assert.True(g.NI.Visible)
        g.MenuItem1.PerformClick()
        Assert.True(g.Visible)
        Assert.False(g.NI.Visible)
        g.btn_Gizle.PerformClick()
        GetType(NotifyIcon).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g.NI, {EventArgs.Empty})
        Assert.True(g.Visible)
    End Sub

    <Fact>
    Sub J11_tepsi_menusu_kilitler_acar_Ayarlari_gosterir()
        Hazirla()
        Dim g = GirisYap()
        g.btn_Gizle.PerformClick()
        ' The answers are OK for the lock report, then Iptal on Ayarlar. MenuItem3 opens the
        ' folder without any modal window, since Pencereler ends up holding only these two.
        Using c As New Cevaplar(DialogResult.OK, New Action(Of Form)(Sub(p) DirectCast(p, Ayarlar).btn_Iptal.PerformClick()))
            g.MenuItem4.PerformClick()
            Assert.True(Kilitli())
            g.MenuItem3.PerformClick()
            Assert.True(Acik())
            g.MenuItem5.PerformClick()
            Assert.Equal({"MessageBoxForm", "Ayarlar"}, c.Pencereler)
        End Using
        ' After the menu, the icon is hidden and Giris is shown again.
        Assert.False(g.NI.Visible)
        Assert.True(g.Visible)
    End Sub

    <Fact>
    Sub J12_pencereler_basligindan_surukleyince_fareyi_izler()
        Hazirla()
        Dim g = GirisYap()
        Dim a As New Ayarlar
        a.Show()
        Dim s As New Sifreleme
        s.Show()
        ' Giris and Ayarlar are dragged by their title label, and Sifreleme by the form itself.
        For Each baslik In {g.lbl_Baslik, a.lbl_Baslik, CType(s, Control)}
            Dim p = baslik.FindForm()
            Dim yer = p.Location
            ' A press at (10,5) and a move to (14,8) shift the form by (4,3). The move to (40,40)
            ' after the release must not move it, so the form ends at its start plus (4,3).
            Bas(baslik, "OnMouseDown", 10, 5)
            Bas(baslik, "OnMouseMove", 14, 8)
            Bas(baslik, "OnMouseUp", 14, 8)
            Bas(baslik, "OnMouseMove", 40, 40)
            Assert.Equal(New Point(yer.X + 4, yer.Y + 3), p.Location)
        Next
    End Sub

    <Fact>
    Sub J12_kendi_cizilen_dugmeler_resim_ve_renk_gecisiyle_boyanir()
        Hazirla()
        Dim g = GirisYap()
        Dim a As New Ayarlar
        a.Show()
        For Each b In {g.btn_AC, g.btn_KILITLE, g.btn_AYARLAR, g.btn_CIKIS, a.btn_Kaydet, a.btn_Iptal}
            ' Form1's Load sets the buttons' top colour to White and bottom colour to
            ' LightSteelBlue, and GirisYap runs that Load first. A pixel near the top must
            ' therefore differ from one near the bottom.
            Using resim As New Bitmap(b.Width, b.Height)
                b.DrawToBitmap(resim, New Rectangle(0, 0, b.Width, b.Height))
                Assert.NotEqual(resim.GetPixel(b.Width \ 2, 3), resim.GetPixel(b.Width \ 2, b.Height - 5))
            End Using
        Next
    End Sub
End Class
