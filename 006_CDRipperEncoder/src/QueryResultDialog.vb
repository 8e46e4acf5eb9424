Imports Virtual.FreeDB

''' <summary>
''' Lists the FreeDB matches of a disc; OK hands back the chosen one as SelectedQueryResult.
''' </summary>
Public Class QueryResultDialog

    Private _SelectedQueryResult As QueryResult

    Public Sub New(ByVal results As QueryResultCollection)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        For Each result As QueryResult In results
            ListBoxResults.Items.Add(result)
        Next
        If ListBoxResults.Items.Count > 0 Then ListBoxResults.SelectedIndex = 0

    End Sub

    Public ReadOnly Property SelectedQueryResult() As QueryResult
        Get
            Return _SelectedQueryResult
        End Get
    End Property

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click, ListBoxResults.DoubleClick
        _SelectedQueryResult = CType(ListBoxResults.SelectedItem, QueryResult)
        If _SelectedQueryResult Is Nothing Then Return
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
