Imports Microsoft.VisualBasic

Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Imports System.IO.File
Imports System.IO.FileSystemWatcher

Imports System.Data
Imports System.Data.SqlClient

Imports Microsoft.Win32

Public Class ORTAKSINIF

    ''' <summary>
    ''' Writes a desktop.ini holding a ShellClassInfo section with a fixed CLSID into the given
    ''' folder. An existing desktop.ini is left untouched. The function has no return type and
    ''' returns Nothing.
    ''' </summary>
    Shared Function DesktopINI_Yarat(ByVal secilendizin As String)

        Dim Hedef As String = secilendizin & "\desktop.ini"
        Dim HedefInfo As New IO.FileInfo(Hedef)

        If HedefInfo.Exists Then
        Else
            ' The stream is opened before Try, so an error while opening it reaches the caller
            ' rather than the message box.
            Dim fs As New FileStream(Hedef, FileMode.Create)
            Dim sw As New StreamWriter(fs)
            Try
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("CLSID={25336920-03F9-11CF-8FD0-00AA00686F13}")
            Catch ex As Exception
                MsgBox("INI ERROR : " & ex.Message)
            Finally
                sw.Close()
                fs.Close()
            End Try

        End If

    End Function

    ''' <summary>
    ''' Works like DesktopINI_Yarat but writes a different CLSID and marks the new file hidden and
    ''' system.
    ''' </summary>
    Shared Function DesktopINI_Yarat_KILITKLASORLU(ByVal SecilenDizin As String)

        Dim Hedef As String = SecilenDizin & "\desktop.ini"
        Dim HedefInfo As New IO.FileInfo(Hedef)

        If HedefInfo.Exists Then
        Else
            Dim fs As New FileStream(Hedef, FileMode.Create)
            Dim sw As New StreamWriter(fs)
            Try
                sw.WriteLine("[.ShellClassInfo]")
                sw.WriteLine("CLSID={2559a1f2-21d7-11d4-bdaf-00c04f60b9f0}")

                ' Hidden and System are separate flag bits, so adding them gives the same result
                ' as Or. The attributes are set while the writer still has the file open.
                IO.File.SetAttributes(Hedef, FileAttributes.Hidden + FileAttributes.System)
            Catch ex As Exception
                MsgBox("INI ERROR : " & ex.Message)
            Finally
                sw.Close()
                fs.Close()
            End Try

        End If
    End Function

    ''' <summary>
    ''' The HKLM subkey is opened for writing. OpenSubKey does not create it, so it must already
    ''' exist, and writing under HKLM usually needs administrator rights.
    ''' </summary>
    Shared Function RegistryYaz(ByVal Anahtar As String, ByVal Deger As String)
        Dim ANAK As RegistryKey
        ANAK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\lanveNex\DB", True)
        ANAK.SetValue(Anahtar, Deger)
        ANAK.Close()
    End Function

    Shared Function RegistryOku(ByVal anahtar As String) As String
        Dim ANAK As RegistryKey
        ANAK = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\lanveNex\DB")
        ' A missing key returns Nothing. A missing value also ends as Nothing, because GetValue
        ' returns Nothing for it.
        If ANAK Is Nothing Then Return Nothing
        RegistryOku = ANAK.GetValue(anahtar)
        ANAK.Close()
    End Function


End Class
