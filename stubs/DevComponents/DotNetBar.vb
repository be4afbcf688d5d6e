' Stand-in for DevComponents DotNetBar, a paid control library that no registry here serves.
' Only the types and members that CyveVex's designers and code set or call; each control is the
' plain WinForms control that does the work, and the styling members only keep their values.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        [Default]
        Square
        Rounded
    End Enum

    Public Enum eButtonColor
        [Default]
        OrangeWithBackground
        MagentaWithBackground
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
    End Enum

    ''' <summary>Style settings that the designers set on borders and backgrounds.</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property BackColor As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
    End Class

    Public Class ButtonX
        Inherits Button

        Public Property ColorTable As eButtonColor
        Public Property EnableMarkup As Boolean
        Public Property ImageFixedSize As Size
        Public Property ImageTextSpacing As Integer

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    Public Class BaseItem
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class LabelItem
        Inherits BaseItem

        Public Property ImagePosition As eImagePosition
    End Class

    ''' <summary>A strip that draws its items' text one after another.</summary>
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Items As New List(Of BaseItem)
        Public Property AntiAlias As Boolean
        Public Property Stretch As Boolean

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Single = 4
            For Each item In Items
                Using pennello As New SolidBrush(item.ForeColor)
                    e.Graphics.DrawString(item.Text, Font, pennello, x, 2)
                End Using
                x += e.Graphics.MeasureString(item.Text, Font).Width + 8
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    Public Class TextBoxX
        Inherits TextBox

        Public ReadOnly Property Border As New ElementStyle
        Public Property DisabledBackColor As Color
        Public Property FocusHighlightColor As Color
        Public Property PreventEnterBeep As Boolean
        Public Property WatermarkColor As Color
    End Class

End Namespace
