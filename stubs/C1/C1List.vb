' Stands in for ComponentOne C1List's C1Combo (C1.Win.C1List): a bound drop-down list over the Windows Forms ComboBox.
' With no DisplayMember of its own (none, or the ValueMember), a row shows its columns' values side by side, as the
' multi-column list did.
Imports System.ComponentModel

Namespace C1.Win.C1List

    Public Enum ComboStyleEnum
        DropdownCombo = 0
        SimpleCombo = 1
        DropdownList = 2
    End Enum

    Public Enum MatchEntryEnum
        None = 0
        Standard = 1
        Extended = 2
    End Enum

    Public Enum LineStyleEnum
        None = 0
        [Single] = 1
    End Enum

    Public Class RowDivider
        Public Property Style As LineStyleEnum
        Public Property Color As Color
    End Class

    Public Class C1Combo
        Inherits ComboBox
        Implements ISupportInitialize

        Public Sub New()
            FormattingEnabled = True
        End Sub

        ''' <summary>
        ''' These settings are only stored and none reaches the ComboBox, so matching,
        ''' auto-completion, column headers, caption, images and row dividers have no effect here,
        ''' unlike C1Combo, where they shape its list and its entry.
        ''' </summary>
        Public Property AddItemSeparator As Char = ";"c
        Public Property AllowColSelect As Boolean
        Public Property AutoCompletion As Boolean
        Public Property AutoDropDown As Boolean
        Public Property AutoSelect As Boolean
        Public Property Caption As String
        Public Property CaptionVisible As Boolean
        Public Property CharacterCasing As CharacterCasing
        Public Property ColumnHeaders As Boolean
        Public Property ColumnWidth As Integer
        Public Property DeadAreaBackColor As Color
        Public Property ExtendRightColumn As Boolean
        Public ReadOnly Property Images As New List(Of Image)
        Public Property MatchEntry As MatchEntryEnum
        Public Property MatchEntryTimeout As Long
        Public ReadOnly Property RowDivider As New RowDivider()
        Public Property RowSubDividerColor As Color
        Public Property PropBag As String

        Public Property ComboStyle As ComboStyleEnum
            Get
                Return CType(If(DropDownStyle = ComboBoxStyle.DropDownList, ComboStyleEnum.DropdownList, If(DropDownStyle = ComboBoxStyle.Simple, ComboStyleEnum.SimpleCombo, ComboStyleEnum.DropdownCombo)), ComboStyleEnum)
            End Get
            Set(ByVal value As ComboStyleEnum)
                DropDownStyle = If(value = ComboStyleEnum.DropdownList, ComboBoxStyle.DropDownList, If(value = ComboStyleEnum.SimpleCombo, ComboBoxStyle.Simple, ComboBoxStyle.DropDown))
            End Set
        End Property

        Public Property EditorBackColor As Color
            Get
                Return BackColor
            End Get
            Set(ByVal value As Color)
                BackColor = value
            End Set
        End Property

        Public Property EditorForeColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property EditorFont As Font
            Get
                Return Font
            End Get
            Set(ByVal value As Font)
                Font = value
            End Set
        End Property

        Public Property MouseCursor As Cursor
            Get
                Return Cursor
            End Get
            Set(ByVal value As Cursor)
                Cursor = value
            End Set
        End Property

        Protected Overrides Sub OnFormat(ByVal e As ListControlConvertEventArgs)
            If (String.IsNullOrEmpty(DisplayMember) OrElse DisplayMember = ValueMember) AndAlso TypeOf e.ListItem Is DataRowView Then
                e.Value = String.Join("  ", DirectCast(e.ListItem, DataRowView).Row.ItemArray.Where(Function(v) Not TypeOf v Is DBNull AndAlso Not TypeOf v Is Byte()).Select(Function(v) v.ToString()))
            End If
            MyBase.OnFormat(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
