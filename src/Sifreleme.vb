Imports System.Drawing.Drawing2D

''' <summary>
''' A form the user drags by its body and sees with rounded corners. It offers two choices, each a
''' label and picture box pair. Pressing a choice swaps in a pressed image and a bold font, and
''' releasing it runs that choice and exits.
''' </summary>
Public Class Sifreleme

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The Region is built only on the first paint, so later size changes do not reshape the form.
    ''' The width comes from ClientSize, but the height is the full Height.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim path As System.Drawing.Drawing2D.GraphicsPath
        Dim rec As New Rectangle(0, 0, ClientSize.Width, Me.Height)
        ' A radius of 40 gives corner arcs drawn in 80-pixel squares.
        path = Sifreleme.RoundRectPath(rec, 40)
        If Me.Region Is Nothing Then Me.Region = New Region(path)
        path.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a closed outline clockwise: straight edges joined by quarter arcs at each corner. For
    ''' rect (0,0,200,100) and radius 40, the top edge runs from x=40 to x=160, and the top-right
    ''' arc sits in the box (120,0,80,80) from 270° sweeping 90°.
    ''' </summary>
    Shared Function RoundRectPath(ByVal rect As Rectangle, ByVal cornerRadius As Integer) As GraphicsPath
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
        ' Joins the end of the top-left arc back to the start of the top edge.
        path.CloseFigure()
        Return path
    End Function


    ''' <summary>
    ''' KonumlandiriliyorMu is True only between a mouse press and release on the form. x and y hold
    ''' the cursor's offset inside the form at the press.
    ''' </summary>
    Private KonumlandiriliyorMu As Boolean = False
    Private x As Integer
    Private y As Integer

    Private Sub Sifreleme_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        KonumlandiriliyorMu = True
        x = e.X
        y = e.Y
    End Sub

    Private Sub Sifreleme_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If KonumlandiriliyorMu = False Then Return
        ' e.X - x is how far the cursor has moved since the press, so moving Location by that
        ' amount keeps the grab point under the cursor. For example, a press at (10,5) and a move
        ' to (15,8) shift the form by (5,3).
        Me.Location = New Point(e.X - x + Me.Location.X, e.Y - y + Me.Location.Y)
    End Sub

    Private Sub Sifreleme_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        KonumlandiriliyorMu = False
    End Sub


    ''' <summary>
    ''' The same handler serves the label and its picture box, so pressing either shows the pressed
    ''' state.
    ''' </summary>
    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown, PictureBox1.MouseDown
        Label1.Font = New Font("Verdana", 8.25, FontStyle.Bold, GraphicsUnit.Point, CType(162, Byte))
        PictureBox1.Visible = False
        pic_AcikK.Visible = True
    End Sub
    Private Sub Label2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown, PictureBox2.MouseDown

        Label2.Font = New Font("Verdana", 8.25, FontStyle.Bold, GraphicsUnit.Point, CType(162, Byte))
        PictureBox2.Visible = False
        pic_KapaliK.Visible = True

    End Sub


    ''' <summary>
    ''' The control that got MouseDown captures the mouse, so this handler runs even if the button
    ''' is released elsewhere. It then ends the application.
    ''' </summary>
    Private Sub Label1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp, Label1.MouseUp
        PictureBox1.Visible = True
        pic_AcikK.Visible = False
        Label1.Font = New Font("Verdana", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(162, Byte))
        Application.Exit()
    End Sub

    Private Sub Label2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseUp, Label2.MouseUp
        PictureBox2.Visible = True
        pic_KapaliK.Visible = False
        Label2.Font = New Font("Verdana", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(162, Byte))

        ' KlasoruKilitle runs to completion before Application.Exit is reached.
        Giris.KlasoruKilitle()
        Application.Exit()
    End Sub

    Private Sub Sifreleme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form 12 pixels right of and 22 pixels below Giris.GirisLokasyonu, so that
        ' value must already be set when this form loads.
        Me.Location = New Point(Giris.GirisLokasyonu.X + 12, Giris.GirisLokasyonu.Y + 22)
    End Sub

    Private Sub Sifreleme_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Application.Exit closes forms with CloseReason.ApplicationExitCall, so only a close by
        ' the user, such as the close box or Alt+F4, shows the warning. The close is not
        ' cancelled.
        If e.CloseReason = CloseReason.UserClosing Then MessageBox.Show("Herhangi bir seçim yapmadan çıkış yaptınız!", "Uyarı", MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
End Class
