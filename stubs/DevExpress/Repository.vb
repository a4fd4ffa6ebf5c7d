' Stands in for the DevExpress editor repository (DevExpress.XtraEditors.Repository): the in-place editor
' settings that grid columns use (combo items, lookup source and members, memo and picture settings).
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub; in DevExpress they suspend and resume the
        ''' item's change notifications while it is set up.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public Property BorderStyle As BorderStyles
        Public Property DropDownRows As Integer = 7
        Public ReadOnly Property Items As New ComboBoxItemCollection
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItem
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Buttons As New List(Of EditorButton)
        Public ReadOnly Property Columns As New List(Of LookUpColumnInfo)
        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public Property NullText As String = ""

        ''' <summary>The rows of DataSource (a BindingSource's list is read without moving its position).</summary>
        Friend Function Rows() As IList
            Dim l As Object = DataSource
            If TypeOf l Is BindingSource Then Return CType(l, BindingSource).List
            Return ListBindingHelper.GetList(l)
        End Function

        Friend Function Field(ByVal row As Object, ByVal member As String) As Object
            If member = "" Then Return row
            Return ListBindingHelper.GetListItemProperties(Rows()).Find(member, True).GetValue(row)
        End Function

        ''' <summary>DisplayMember of the row whose ValueMember equals value; NullText when none.</summary>
        Friend Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return NullText
            For Each r As Object In Rows()
                If Object.Equals(Field(r, ValueMember), value) OrElse Convert.ToString(Field(r, ValueMember)) = Convert.ToString(value) Then Return Convert.ToString(Field(r, DisplayMember))
            Next
            Return NullText
        End Function

        ''' <summary>ValueMember of the row whose DisplayMember is text; DBNull when none.</summary>
        Friend Function GetValue(ByVal text As String) As Object
            For Each r As Object In Rows()
                If Convert.ToString(Field(r, DisplayMember)) = text Then Return Field(r, ValueMember)
            Next
            Return DBNull.Value
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem
        Public Property LinesCount As Integer
    End Class

    Public Class RepositoryItemImageEdit
        Inherits RepositoryItem
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Buttons As New List(Of EditorButton)
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property [ReadOnly] As Boolean
        Public Property SizeMode As PictureSizeMode
    End Class

End Namespace
