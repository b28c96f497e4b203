' Stand-in for the CSkin (CCWin) skin library: plain WinForms controls with only the members that
' this program's forms set or call. It draws no skins.
Namespace CCWin
    Public Class CCSkinMain
        Inherits Form
    End Class

    Public Class MessageBoxEx
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class
End Namespace

Namespace CCWin.SkinClass
    Public Enum ControlState
        Normal
    End Enum

    Public Enum RoundStyle
        None
        All
    End Enum
End Namespace

Namespace CCWin.SkinControl
    Public Class SkinLabel
        Inherits Label
        Public Property BorderColor As Color
    End Class

    Public Class SkinButton
        Inherits Button
        Public Property ControlState As SkinClass.ControlState
        Public Property DownBack As Image
        Public Property MouseBack As Image
        Public Property NormlBack As Image

        ''' <summary>The skin's face colour, painted here as the plain back colour.</summary>
        Public Property BaseColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property
    End Class

    Public Class SkinGroupBox
        Inherits GroupBox
        Public Property BorderColor As Color
        Public Property RectBackColor As Color
        Public Property RoundStyle As SkinClass.RoundStyle
        Public Property TitleBorderColor As Color
        Public Property TitleRectBackColor As Color
        Public Property TitleRoundStyle As SkinClass.RoundStyle
    End Class

    Public Class SkinListBox
        Inherits ListBox
        Public Property Back As Image

        ' The lists are owner-drawn (DrawMode.OwnerDrawFixed), so the items' text is drawn here.
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, Items(e.Index).ToString(), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left)
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class SkinListBoxItem
        Private ReadOnly text As String

        Public Sub New(text As String)
            Me.text = text
        End Sub

        Public Overrides Function ToString() As String
            Return text
        End Function
    End Class
End Namespace
