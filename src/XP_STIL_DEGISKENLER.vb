Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Image
Imports System.Windows.Forms.Control

''' <summary>
''' These values live at module level, so all code in the project reads and writes the same
''' variables.
''' </summary>
Module XP_STIL_DEGISKENLER
    Public BUTON_YAZI_RENGI As System.Drawing.SystemBrushes
    Public BUTON_IMAGE As System.Drawing.Image
    Public BUTON_IMAGE_LOKASYON As System.Drawing.Point
    Public BUTON_ARKAPLAN_RENGI_yukari As System.Drawing.Color
    Public BUTON_ARKAPLAN_RENGI_asagi As System.Drawing.Color

    ''' <summary>
    ''' The members number from zero: Disabled 0, Normal 1, Hot 2, Pushed 3.
    ''' </summary>
    Public Enum BtnState
        Disabled
        Normal
        Hot
        Pushed
    End Enum

    ''' <summary>
    ''' KOSE_YARICAPI_D is twice KOSE_YARICAPI, the same value RoundRectPath computes as its
    ''' diameter for a radius of 3.
    ''' </summary>
    Public Const KOSE_YARICAPI As Integer = 3
    Public Const KOSE_YARICAPI_D As Integer = 6

    ''' <summary>
    ''' Builds the same clockwise rounded outline as Sifreleme.RoundRectPath, and the caller owns
    ''' the returned path. A radius over half the width or height makes the straight edges run
    ''' backwards. For a width of 4 and radius 3, the top edge goes from Left+3 back to Left+1.
    ''' </summary>
    Function RoundRectPath(ByVal rect As Rectangle, ByVal cornerRadius As Integer) As GraphicsPath
        Dim diameter As Integer = cornerRadius * 2
        Dim path As New GraphicsPath
        ' top
        path.AddLine(rect.Left + cornerRadius, rect.Top, _
        rect.Right - cornerRadius, rect.Top)
        ' top right
        path.AddArc(New Rectangle(rect.Right - diameter, rect.Top, _
        diameter, diameter), 270, 90)
        ' right
        path.AddLine(rect.Right, rect.Top + cornerRadius, _
        rect.Right, rect.Bottom - cornerRadius)
        ' bottom right
        path.AddArc(New Rectangle(rect.Right - diameter, _
        rect.Bottom - diameter, diameter, diameter), 0, 90)
        ' bottom
        path.AddLine(rect.Right - cornerRadius, rect.Bottom, _
        rect.Left + cornerRadius, rect.Bottom)
        ' bottom left
        path.AddArc(New Rectangle(rect.Left, rect.Bottom - diameter, _
        diameter, diameter), 90, 90)
        ' left
        path.AddLine(rect.Left, rect.Bottom - cornerRadius, _
        rect.Left, rect.Top + cornerRadius)
        ' top left
        path.AddArc(New Rectangle(rect.Left, rect.Top, _
        diameter, diameter), 180, 90)
        ' Closes the figure so the last arc joins the start of the top edge.
        path.CloseFigure()
        Return path
    End Function
End Module
