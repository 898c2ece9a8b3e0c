<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests run in: one temporary folder for the whole run, holding the guarded folder, the
''' registry (MONO_REGISTRY_PATH) and two recorders on PATH, explorer.exe and MsiExec.exe, that
''' write down how the program called them. Giris reads the folder once per process, so every
''' test guards the same folder and Hazirla lays it out anew.
''' </summary>
Friend Module Ortam
    Public ReadOnly Kok As String = Path.Combine(Path.GetTempPath(), "dbk-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Klasor As String = Path.Combine(Kok, "Gizli")
    Public ReadOnly GizliKlasor As String = Path.Combine(Kok, "MsDriver32.syṣ")
    Public ReadOnly Guvenli As String = Klasor & " [Güvenli]"
    Public ReadOnly Cagrilar As String = Path.Combine(Kok, "cagrilar.log")
    Public Const AD As String = "Ali Veli"
    Public Const SIFRE As String = "abc123"
    Public Const ANAHTAR As String = "Software\lanveNex\DB"

    Sub New()
        Directory.CreateDirectory(Path.Combine(Kok, "bin"))
        For Each kaydedici In {"explorer.exe", "MsiExec.exe"}
            Dim yol = Path.Combine(Kok, "bin", kaydedici)
            File.WriteAllText(yol, "#!/bin/sh" & vbLf & "echo """ & kaydedici & " $*"" >> '" & Cagrilar & "'" & vbLf)
            Process.Start("chmod", "+x " & yol).WaitForExit()
        Next
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Kok, "registry"))
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Kok, "bin") & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    ''' <summary>
    ''' The state after a first run: the folder open with one file in it, the settings stored;
    ''' with kilitli, locked by the program's own KİLİTLE. No window of an earlier test is left.
    ''' </summary>
    Sub Hazirla(Optional kilitli As Boolean = False, Optional otomatikAc As String = "0", Optional kapansin As String = "0")
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Application.DoEvents()
        For Each d In {Guvenli, GizliKlasor, Klasor, Path.Combine(Kok, "Yeni")}
            If Directory.Exists(d) Then
                For Each yol In Directory.GetFileSystemEntries(d, "*", SearchOption.AllDirectories).Concat({d})
                    File.SetAttributes(yol, FileAttributes.Normal)
                Next
                Directory.Delete(d, True)
            End If
        Next
        Directory.CreateDirectory(Klasor)
        File.WriteAllText(Path.Combine(Klasor, "belge.txt"), "gizli")
        File.Delete(Cagrilar)

        Registry.LocalMachine.DeleteSubKeyTree(ANAHTAR, False)
        Dim k = Registry.LocalMachine.CreateSubKey(ANAHTAR)
        k.SetValue("SecilenDizin", Klasor)
        k.SetValue("Ad", AD)
        k.SetValue("Sifre", KRIPTOGRAFI.SIFRELE(SIFRE, AD))
        k.SetValue("DizinOtomatikAcilsin", otomatikAc)
        k.SetValue("KilitledenSonraKapansin", kapansin)
        k.Flush()

        Form1.SECILENDIZIN = Klasor
        Form1.KilitliMi = False
        IlkAcilis.TamamBasildiMi = False
        Giris.AyarlarAcildiMi = False
        Giris.SifreliInfo = New DirectoryInfo(Giris.YeniDizin)
        If kilitli Then
            Using New Cevaplar()
                Giris.KlasoruKilitle()
            End Using
        End If
        k.Flush()
    End Sub

    Function Deger(degerAdi As String) As String
        Return Registry.LocalMachine.OpenSubKey(ANAHTAR).GetValue(degerAdi)
    End Function

    ''' <summary>Starts the program's start form and logs in with the right password.</summary>
    Function GirisYap() As Giris
        Dim f As New Form1
        f.Show()
        f.txt_Sifre.Text = SIFRE
        f.btn_GIRIS.PerformClick()
        Return Application.OpenForms.OfType(Of Giris)().Single()
    End Function

    Function Kilitli() As Boolean
        Return Not Directory.Exists(Klasor) AndAlso Directory.Exists(GizliKlasor) AndAlso Directory.Exists(Guvenli)
    End Function

    Function Acik() As Boolean
        Return File.Exists(Path.Combine(Klasor, "belge.txt")) AndAlso Not Directory.Exists(GizliKlasor) AndAlso Not Directory.Exists(Guvenli)
    End Function

    Function Cagri() As String
        Return If(File.Exists(Cagrilar), File.ReadAllText(Cagrilar), "")
    End Function

    ''' <summary>The recorders run beside the program: their calls, once they are the expected ones or after five seconds.</summary>
    Function Bekle(beklenen As String) As String
        For i = 1 To 50
            If Cagri() = beklenen Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return Cagri()
    End Function

    ''' <summary>A press and release of the left button, as the mouse gives them.</summary>
    Sub Bas(c As Control, Optional olay As String = "OnMouseDown", Optional x As Integer = 10, Optional y As Integer = 5)
        GetType(Control).GetMethod(olay, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub
End Module

''' <summary>
''' Every test class starts here. Giris sets up its shared fields from SECILENDIZIN once, and Mono
''' may do that as soon as it compiles a test that names them, before the test has run.
''' </summary>
Public MustInherit Class Testler
    Protected Sub New()
        Form1.SECILENDIZIN = Klasor
    End Sub
End Class

''' <summary>
''' Answers the modal windows the program opens, from a Windows Forms timer, which ticks inside
''' their modal loops. Each message box is written down as "caption|text"; every window takes the
''' next answer: a DialogResult, or an action on the window. OK when none is left. A window still
''' open ten seconds after its answer is closed and noted, so that the test fails instead of hanging.
''' </summary>
Friend Class Cevaplar
    Implements IDisposable
    Public ReadOnly Mesajlar As New List(Of String)
    Public ReadOnly Pencereler As New List(Of String)
    Private ReadOnly Yanitlar As Queue(Of Object)
    Private ReadOnly Gorulen As New Dictionary(Of Form, Date)
    Private WithEvents Saat As New Timer With {.Interval = 50}

    Sub New(ParamArray yanitlar() As Object)
        Me.Yanitlar = New Queue(Of Object)(yanitlar)
        Saat.Start()
    End Sub

    Private Sub Saat_Tick(sender As Object, e As EventArgs) Handles Saat.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Gorulen.ContainsKey(f) AndAlso f.Visible AndAlso Date.Now > Gorulen(f).AddSeconds(10) Then
                Mesajlar.Add("still open: " & f.Text)
                f.Close()
            End If
            If f.Modal AndAlso f.Visible AndAlso Not Gorulen.ContainsKey(f) Then
                Gorulen(f) = Date.Now
                Dim yanit = If(Yanitlar.Count > 0, Yanitlar.Dequeue(), DialogResult.OK)
                Pencereler.Add(f.GetType().Name)
                If f.GetType().Name = "MessageBoxForm" Then
                    Mesajlar.Add(f.Text & "|" & f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                End If
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    If TypeOf yanit Is DialogResult Then f.DialogResult = yanit Else DirectCast(yanit, Action(Of Form))(f)
                                                End Sub))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Saat.Dispose()
    End Sub
End Class

''' <summary>
''' The program in a child process, started as the README starts it (mono DosyaBekisi.exe, with the
''' environment of this run) and clicked with xdotool on this display, for the jobs that end the
''' process. Windows are found by their title, and clicked at points of their own client area.
''' </summary>
Friend Class Calisan
    Implements IDisposable
    Public Const FORM1 As String = "^Dosya Bek[^ ]*$"
    Public Const GIRIS As String = "^Dosya Bek[^ ]* " & AD & "$"
    Private ReadOnly P As Process

    Sub New()
        Application.DoEvents()
        P = Process.Start(New ProcessStartInfo("mono", "DosyaBekisi.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
    End Sub

    Private Function Xdotool(komut As String) As String
        Dim x = Process.Start(New ProcessStartInfo("timeout", "20 xdotool " & komut) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim cikti = x.StandardOutput.ReadToEnd()
        x.WaitForExit()
        Assert.True(x.ExitCode = 0, "xdotool " & komut)
        Return cikti.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).LastOrDefault()
    End Function

    Function Pencere(baslik As String) As String
        Return Xdotool("search --sync --onlyvisible --name """ & baslik & """")
    End Function

    Sub Tikla(baslik As String, x As Integer, y As Integer)
        Dim w = Pencere(baslik)
        Threading.Thread.Sleep(500)
        Xdotool("mousemove --sync --window " & w & " " & x & " " & y & " click 1")
    End Sub

    ''' <summary>Answers a message box with its default button.</summary>
    Sub Onayla(baslik As String)
        Tikla(baslik, 20, 20)
        Xdotool("key Return")
        Threading.Thread.Sleep(300)
    End Sub

    Sub GirisYap()
        Tikla(FORM1, 100, 22)
        Xdotool("type " & SIFRE)
        Xdotool("key Return")
        Pencere(GIRIS)
    End Sub

    ''' <summary>The exit code once the process has ended by itself.</summary>
    Function Bitis() As Integer
        Assert.True(P.WaitForExit(20000), "the program did not end")
        Return P.ExitCode
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not P.HasExited Then P.Kill()
    End Sub
End Class
