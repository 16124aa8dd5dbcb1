' Stand-in for DevComponents.DotNetBar, outside code that no registry here serves. It holds only the
' members that Takepicture uses: PanelEx is a Panel that paints its Style, a gradient from BackColor1 to
' BackColor2 at GradientAngle and a SingleLine border in BorderColor, in the colours of their scheme parts.
Imports System.Drawing.Drawing2D

Namespace Global.DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eColorSchemePart
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Class SchemeColor
        Public Property ColorSchemePart As eColorSchemePart

        Public ReadOnly Property Color As Color
            Get
                Select Case ColorSchemePart
                    Case eColorSchemePart.PanelBackground : Return SystemColors.ControlLightLight
                    Case eColorSchemePart.PanelBackground2 : Return SystemColors.Control
                    Case eColorSchemePart.PanelBorder : Return SystemColors.ControlDark
                    Case Else : Return SystemColors.ControlText
                End Select
            End Get
        End Property
    End Class

    Public Class PanelStyle
        Public Property Alignment As StringAlignment
        Public Property BackColor1 As New SchemeColor
        Public Property BackColor2 As New SchemeColor
        Public Property BorderColor As New SchemeColor
        Public Property ForeColor As New SchemeColor
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
    End Class

    Public Class PanelEx
        Inherits Panel

        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New PanelStyle

        'The controls on the panel take their background from its scheme, not from the form.
        Public Overrides Property BackColor As Color
            Get
                Return Style.BackColor1.Color
            End Get
            Set(ByVal value As Color)
                MyBase.BackColor = value
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Using brush As New LinearGradientBrush(ClientRectangle, Style.BackColor1.Color, Style.BackColor2.Color, Style.GradientAngle)
                e.Graphics.FillRectangle(brush, ClientRectangle)
            End Using
            If Style.Border = eBorderType.SingleLine Then
                Using pen As New Pen(Style.BorderColor.Color)
                    e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class
End Namespace
