' Stand-in for the DevComponents DotNetBar controls the forms are built from (OfficeForm, PanelEx, LabelX,
' ButtonX with its drop-down of ButtonItems, TextBoxX, ComboBoxEx, CheckBoxX, RichTextBoxEx): each is the
' WinForms control it extends; the style members are plain properties.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    Public Class OfficeForm
        Inherits Form
    End Class

    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ItemStyle
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Symbol As String
        Public Property WordWrap As Boolean

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property TextAlignment As StringAlignment
            Get
                Return If(TextAlign = ContentAlignment.MiddleRight, StringAlignment.Far, If(TextAlign = ContentAlignment.MiddleCenter, StringAlignment.Center, StringAlignment.Near))
            End Get
            Set(value As StringAlignment)
                TextAlign = If(value = StringAlignment.Far, ContentAlignment.MiddleRight, If(value = StringAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
            End Set
        End Property
    End Class

    ' A menu entry, tab or box of a bar; Click is raised when the user picks it.
    Public Class BaseItem
        Inherits Component
        Private _text As String = "", _visible As Boolean = True
        Friend Host As TabHost
        Friend Attached As Control
        Public Property Name As String
        Public Property Tag As Object
        Public Property GlobalItem As Boolean
        Public Event Click As EventHandler

        ' The panel a tab item shows (SuperTabItem, TabItem).
        Public Property AttachedControl As Control
            Get
                Return Attached
            End Get
            Set(value As Control)
                Attached = value : Changed()
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Changed()
            End Set
        End Property

        Friend Sub Changed()
            If Host IsNot Nothing Then Host.SyncTabs()
        End Sub

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
    End Class

    ' Tabs / SubItems: items in order, also found by Name
    Public Class SubItemsCollection
        Inherits ObjectModel.Collection(Of BaseItem)
        Private ReadOnly owner As TabHost

        Friend Sub New(owner As TabHost)
            Me.owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As BaseItem
            Get
                For Each it As BaseItem In Me
                    If it.Name = name Then Return it
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(items() As BaseItem)
            For Each it As BaseItem In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            If owner IsNot Nothing Then item.Host = owner
            MyBase.InsertItem(index, item)
            If owner IsNot Nothing Then owner.SyncTabs()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If owner IsNot Nothing Then owner.SyncTabs()
        End Sub
    End Class

    ' A button; with SubItems a click drops down its ButtonItems (kept in ContextMenuStrip) and picking
    ' one raises that ButtonItem's Click.
    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property CustomColorName As String
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String
        Public Property SymbolColor As Color
        Public ReadOnly Property SubItems As New SubItemsCollection(Nothing)

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If SubItems.Count > 0 Then
                If ContextMenuStrip IsNot Nothing Then ContextMenuStrip.Dispose()
                ContextMenuStrip = New ContextMenuStrip()
                For Each it As BaseItem In SubItems
                    Dim picked As BaseItem = it
                    Dim mi As ToolStripItem = ContextMenuStrip.Items.Add(it.Text, Nothing, Sub(s, a) picked.RaiseClick())
                    mi.Name = it.Name
                    mi.Visible = it.Visible
                Next
                ContextMenuStrip.Show(Me, New Point(0, Height))
            End If
            MyBase.OnClick(e)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New DevComponents.DotNetBar.ElementStyle
        Public Property PreventEnterBeep As Boolean
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle
        ' kept as a plain value: the list is drawn by the plain combo box
        Public Shadows Property DrawMode As DrawMode
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle

        ' RichEdit takes the \par that closes an RTF text as the end of its last paragraph; Mono's reader adds it as
        ' a line break of its own (an empty box would read vbLf), so that line break is taken off again.
        Public Shadows Property Rtf As String
            Get
                Return MyBase.Rtf
            End Get
            Set(value As String)
                MyBase.Rtf = value
                If Text.EndsWith(vbLf) Then [Select](TextLength - 1, 1) : SelectedText = ""
            End Set
        End Property
    End Class

    ' A check box; with CheckBoxStyle RadioButton it acts as a radio button among the radio-style
    ' CheckBoxX of the same container. CheckValue is "Y" when checked, "N" when not.
    Public Class CheckBoxX
        Inherits CheckBox
        Private _boxStyle As DevComponents.DotNetBar.eCheckBoxStyle
        Public ReadOnly Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public Property Style As DevComponents.DotNetBar.eDotNetBarStyle
        Public Event CheckValueChanged As EventHandler

        Public Property CheckBoxStyle As DevComponents.DotNetBar.eCheckBoxStyle
            Get
                Return _boxStyle
            End Get
            Set(value As DevComponents.DotNetBar.eCheckBoxStyle)
                _boxStyle = value
                AutoCheck = value <> DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
            End Set
        End Property

        Public Property CheckValue As Object
            Get
                Return If(Checked, "Y", "N")
            End Get
            Set(value As Object)
                Checked = (CStr(value) = "Y")
            End Set
        End Property

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If Not AutoCheck Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso Not AutoCheck AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckBoxX = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso Not other.AutoCheck Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckValueChanged(Me, e)
        End Sub
    End Class

End Namespace
