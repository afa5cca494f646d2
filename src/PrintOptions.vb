Public Class PrintOptions

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Sub New(ByVal availabelFields As List(Of String))

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        For Each field In availabelFields
            ' Every field starts ticked, so pressing OK without changes prints all columns.
            chklst.Items.Add(field, True)
        Next

    End Sub

    Function GetSelectedColumns() As List(Of String)
        Dim selectedColumns As New List(Of String)
        ' CheckedItems follows list order, so columns return in the order passed in, not the order
        ' ticked.
        For Each columnName In chklst.CheckedItems
            selectedColumns.Add(columnName.ToString)
        Next
        Return selectedColumns
    End Function

    Public ReadOnly Property PrintTitle() As String
        Get
            ' The box is multiline, so the title may contain line breaks.
            Return tbTitle.Text
        End Get
    End Property

    Public ReadOnly Property PrintDataInicio() As String
        Get
            Return lbDataInicio.Text
        End Get
    End Property
    Private Sub btOk_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btCancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub
End Class
