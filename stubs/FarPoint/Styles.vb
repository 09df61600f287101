' Stand-in for FarPoint Spread's enums and designer-only style types (alignments, scroll bar policy and
' renderer, style infos, reference style, selection unit) and for GrapeCity.Spreadsheet.Win.BaseStyleInfo,
' the type the designers cast header styles to. The style types only hold what the designers set.

Namespace GrapeCity.Spreadsheet.Win
    Public Class BaseStyleInfo
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Locked As Boolean
    End Class
End Namespace

Namespace FarPoint.Win
    Public Enum ButtonAlign
        Left
        Right
    End Enum

    Public Enum RenderStyle
        Normal
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    Public Enum SelectionUnit
        Cell
        Row
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum

    Public Enum OperationMode
        Normal
        RowMode
    End Enum

    Public Enum NonEmptyItemFlag
        Data
    End Enum

    Public Enum VerticalPosition
        Nearest
    End Enum

    ' The style of a sheet area (DefaultStyle, SheetCornerStyle, ...): held, not drawn.
    Public Class StyleInfo
        Inherits GrapeCity.Spreadsheet.Win.BaseStyleInfo
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Parent As String
    End Class

    Public Class FlatScrollBarRenderer
        Public Property ArrowColor As Color
        Public Property BackColor As Color
        Public Property BorderActiveColor As Color
        Public Property TrackBarBackColor As Color
    End Class

    Public Class FpScrollBarButtonCollection
        Public ReadOnly Property Buttons As String

        Public Sub New(buttons As String)
            Me.Buttons = buttons
        End Sub
    End Class

    ' FpSpread.HorizontalScrollBar / VerticalScrollBar: the hosted grid draws its own scroll bars.
    Public Class SpreadScrollBar
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Name As String
        Public Property Renderer As FlatScrollBarRenderer
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowHeader As Boolean

        Public Sub New(row As Integer, column As Integer, Optional rowHeader As Boolean = False)
            Me.Row = row : Me.Column = column : Me.RowHeader = rowHeader
        End Sub
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer

        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class
End Namespace
