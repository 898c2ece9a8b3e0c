''' <summary>
''' Reversibly scrambles text with a repeating key, one character at a time. SIFRELE adds each key
''' character's code to the text character's code modulo 256, and DESIFRELE subtracts it, so
''' decrypting with the same key gives back the input.
''' </summary>
Module KRIPTOGRAFI
    Public Function SIFRELE(ByVal SifrelenecekMetin As String, ByVal ANAHTAR As String) As String
        Dim I As Integer
        Dim AnahtarIndisi As Integer = 1
        Dim AnahtarSayisi As Short = Len(ANAHTAR)

        For I = 1 To Len(SifrelenecekMetin)
            ' The Mid statement overwrites the ByVal copy in place, so the caller's string is
            ' unchanged. For example, 'A' (65) plus key 'B' (66) gives Chr(131).
            Mid(SifrelenecekMetin, I, 1) = Chr(((Asc(Mid(SifrelenecekMetin, I, 1))) + Asc(Mid(ANAHTAR, AnahtarIndisi, 1))) Mod 256)
            ' The key position cycles through 1 to the key length; a key of length 3 gives 1, 2,
            ' 3, 1.
            AnahtarIndisi = AnahtarIndisi Mod (AnahtarSayisi) + 1
        Next
        Return SifrelenecekMetin
    End Function


    Public Function DESIFRELE(ByVal DesifrelenecekMetin As String, ByVal ANAHTAR As String) As String
        Dim I As Integer
        Dim AnahtarIndisi As Integer = 1
        Dim AnahtarSayisi As Short = Len(ANAHTAR)

        For I = 1 To Len(DesifrelenecekMetin)
            ' The +256 keeps the sum non-negative before Mod: 131 - 66 + 256 = 321, and 321 Mod
            ' 256 = 65, which is 'A' again.
            Mid(DesifrelenecekMetin, I, 1) = Chr(((Asc(Mid(DesifrelenecekMetin, I, 1))) - Asc(Mid(ANAHTAR, AnahtarIndisi, 1)) + 256) Mod 256)
            AnahtarIndisi = AnahtarIndisi Mod (AnahtarSayisi) + 1
        Next
        Return DesifrelenecekMetin
    End Function


End Module
