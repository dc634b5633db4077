''' <summary>
''' Draws a horizontal line across the control's full width in LineColor and LineDashStyle, which
''' starts as dashed. RePaint clears to the background colour and redraws on load, resize, paint,
''' and whenever either property is set.
''' </summary>
Public Class MFLine

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private vLineColor As Color
    Private vDashStyle As System.Drawing.Drawing2D.DashStyle = Drawing2D.DashStyle.Dash

    Public Sub RePaint()
        Dim G As Graphics, L As Pen
        G = Me.CreateGraphics
        G.Clear(Me.BackColor)
        ' The pen is as wide as the control is tall and is centred on y=0, so only its lower half
        ' lands inside: a height of 4 shows about 2 pixels.
        L = New Pen(vLineColor, Me.Height)
        L.DashStyle = vDashStyle
        G.DrawLine(L, 0, 0, Me.Width, 0)
        L.Dispose()
        G.Dispose()
    End Sub

    Public Property LineColor() As Color
        Get
            Return vLineColor
        End Get
        Set(ByVal Value As Color)
            vLineColor = Value
            RePaint()
        End Set
    End Property

    Private Sub MFLine_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RePaint()
    End Sub

    Private Sub MFLine_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        RePaint()
    End Sub

    Private Sub MFLine_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        RePaint()
    End Sub

    Public Property LineDashStyle() As System.Drawing.Drawing2D.DashStyle
        Get
            Return vDashStyle
        End Get
        Set(ByVal Value As System.Drawing.Drawing2D.DashStyle)
            vDashStyle = Value
            RePaint()
        End Set
    End Property
End Class
