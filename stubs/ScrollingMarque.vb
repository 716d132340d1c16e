' Stand-in for Marquee.ScrollingMarque, the ticker control of frmTicker, which cannot be had.
' A timer moves MarqueeText from the right edge to the left; AllTextScrolled is raised once when
' the whole text has left the control. Setting MarqueeText starts the scroll again.

Namespace Global.Marquee

    Public Class ScrollingMarque
        Inherits Control

        Public Event AllTextScrolled()

        Private WithEvents tmrScroll As New System.Windows.Forms.Timer With {.Interval = 30}
        Private m_MarqueeText As String = ""
        Private m_ScrollSpeed As Integer = 2
        Private m_TextShadow As Boolean = False
        Private m_ShadowColor As Color = Color.Gray
        ' Left edge of the text; NaN means "start at the right edge on the next tick".
        Private m_X As Single = Single.NaN
        Private m_TextWidth As Single = -1
        Private m_Scrolled As Boolean = False

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property MarqueeText() As String
            Get
                Return m_MarqueeText
            End Get
            Set(ByVal value As String)
                m_MarqueeText = If(value, "")
                m_TextWidth = -1
                m_X = Single.NaN
                m_Scrolled = False
                Invalidate()
            End Set
        End Property

        ''' <summary>Pixels moved per timer tick.</summary>
        Public Property ScrollSpeed() As Integer
            Get
                Return m_ScrollSpeed
            End Get
            Set(ByVal value As Integer)
                m_ScrollSpeed = value
            End Set
        End Property

        Public Property TextShadow() As Boolean
            Get
                Return m_TextShadow
            End Get
            Set(ByVal value As Boolean)
                m_TextShadow = value
                Invalidate()
            End Set
        End Property

        Public Property ShadowColor() As Color
            Get
                Return m_ShadowColor
            End Get
            Set(ByVal value As Color)
                m_ShadowColor = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            tmrScroll.Start()
        End Sub

        Protected Overrides Sub OnHandleDestroyed(ByVal e As EventArgs)
            tmrScroll.Stop()
            MyBase.OnHandleDestroyed(e)
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            m_TextWidth = -1
            MyBase.OnFontChanged(e)
        End Sub

        Private Sub tmrScroll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScroll.Tick
            If m_Scrolled Then Exit Sub
            If m_TextWidth < 0 Then
                Using g As Graphics = CreateGraphics()
                    m_TextWidth = g.MeasureString(m_MarqueeText, Font).Width
                End Using
            End If
            If Single.IsNaN(m_X) Then m_X = ClientSize.Width
            m_X -= m_ScrollSpeed
            Invalidate()
            If m_X + m_TextWidth < 0 Then
                ' Set first: a handler may set MarqueeText, which starts a new scroll.
                m_Scrolled = True
                RaiseEvent AllTextScrolled()
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            If Not m_Scrolled And Not Single.IsNaN(m_X) Then
                Dim y As Single = (ClientSize.Height - Font.GetHeight(e.Graphics)) / 2
                If m_TextShadow Then
                    Using b As New SolidBrush(m_ShadowColor)
                        e.Graphics.DrawString(m_MarqueeText, Font, b, m_X + 1, y + 1)
                    End Using
                End If
                Using b As New SolidBrush(ForeColor)
                    e.Graphics.DrawString(m_MarqueeText, Font, b, m_X, y)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then tmrScroll.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
