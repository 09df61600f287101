' Stand-in for FarPoint Spread's cell types (FarPoint.Win.Spread.CellType): text, check box, combo box,
' button, image and date cells. Each says which DataGridView cell shows it and how a value goes to and
' comes back from that cell; the rest are the designer's plain properties.

Namespace FarPoint.Win.Spread.CellType

    Public Enum EditorValue
        [String]
        Index
        ItemData
    End Enum

    Public MustInherit Class BaseCellType
        Friend Shared ReadOnly Plain As New TextCellType()

        ' The value as text; dates as yyyy-MM-dd.
        Friend Overridable Function Format(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd")
            Return v.ToString()
        End Function

        Friend Overridable Function NewGridCell() As DataGridViewCell
            Return New DataGridViewTextBoxCell()
        End Function

        Friend Overridable Function ToGrid(v As Object) As Object
            Return Format(v)
        End Function

        Friend Overridable Function FromGrid(v As Object) As Object
            Return If(IsDBNull(v), Nothing, v)
        End Function
    End Class

    Public Class TextCellType
        Inherits BaseCellType
    End Class

    Public Class CheckBoxCellType
        Inherits BaseCellType

        Friend Overrides Function NewGridCell() As DataGridViewCell
            Return New DataGridViewCheckBoxCell()
        End Function

        Friend Overrides Function ToGrid(v As Object) As Object
            Dim b As Boolean
            If TypeOf v Is Boolean Then Return v
            Return If(Boolean.TryParse(Format(v), b), b, Val(Format(v)) <> 0)
        End Function

        Friend Overrides Function FromGrid(v As Object) As Object
            Return CBool(ToGrid(v))
        End Function
    End Class

    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = {}
        Public Property ItemData As String() = {}
        Public Property EditorValue As EditorValue
        Public Property Editable As Boolean
        Public Property ListWidth As Integer
        Public Property AllowEditorVerticalAlign As Boolean
        Public Property ButtonAlign As ButtonAlign

        ' The list as shown: a missing item shows as an empty line.
        Friend Function ShownItems() As Object()
            Return (If(Items, {})).Select(Function(s) CObj(If(s, ""))).ToArray()
        End Function

        ' The item shown for a value: by ItemData or Index when EditorValue says so, else the value itself.
        Friend Overrides Function Format(v As Object) As String
            Dim s = MyBase.Format(v), i = -1
            If EditorValue = EditorValue.ItemData AndAlso ItemData IsNot Nothing Then i = Array.IndexOf(ItemData, s)
            If EditorValue = EditorValue.Index AndAlso IsNumeric(s) Then i = CInt(Val(s))
            Return If(i >= 0 AndAlso Items IsNot Nothing AndAlso i < Items.Length, If(Items(i), ""), s)
        End Function

        Friend Overrides Function NewGridCell() As DataGridViewCell
            Return New DataGridViewComboBoxCell()
        End Function

        ' A picked item becomes the cell's value: its text, its index or its ItemData entry.
        Friend Overrides Function FromGrid(v As Object) As Object
            Dim s = MyBase.Format(v), i = If(Items Is Nothing, -1, Array.IndexOf(Items, s))
            If EditorValue = EditorValue.Index Then Return i
            If EditorValue = EditorValue.ItemData AndAlso i >= 0 AndAlso ItemData IsNot Nothing AndAlso i < ItemData.Length Then Return ItemData(i)
            Return s
        End Function
    End Class

    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String
        Public Property ButtonColor2 As Color
        Public Property Picture As Image
        Public Property PictureDown As Image

        Friend Overrides Function NewGridCell() As DataGridViewCell
            Return New DataGridViewButtonCell()
        End Function

        Friend Overrides Function ToGrid(v As Object) As Object
            Return If(String.IsNullOrEmpty(Text), Format(v), Text)
        End Function
    End Class

    Public Class ImageCellType
        Inherits BaseCellType
        Public Property Style As RenderStyle
        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer

        Private Shared ReadOnly Blank As New Bitmap(1, 1)

        Friend Overrides Function NewGridCell() As DataGridViewCell
            Return New DataGridViewImageCell()
        End Function

        ' No image shows as an empty cell.
        Friend Overrides Function ToGrid(v As Object) As Object
            Return If(TryCast(v, Image), Blank)
        End Function

        Friend Overrides Function FromGrid(v As Object) As Object
            Return If(v Is Blank, Nothing, TryCast(v, Image))
        End Function
    End Class

    ' Dates are typed as text; one that reads as a date is kept as yyyy-MM-dd.
    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property Calendar As System.Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property MaximumTime As TimeSpan
        Public Property TimeDefault As Date

        Friend Overrides Function FromGrid(v As Object) As Object
            Return If(IsDate(v), CDate(v).ToString("yyyy-MM-dd"), MyBase.FromGrid(v))
        End Function
    End Class
End Namespace
