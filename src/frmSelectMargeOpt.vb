''' <summary>
''' Edits the page range that Merge takes from one file of the merge list. From above To takes the
''' pages in reverse.
''' </summary>
Public Class frmSelectMargeOpt

    ''' <summary>
    ''' The pdf slot of the edited file, which is also its row in the merge list.
    ''' </summary>
    Dim index As Integer

    Public Sub New(ByVal index As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.index = index
        lblFile.Text = pdf.filename(index) & " (" & pdf.totalPages(index) & " pages)"
        Dim i As Integer
        For i = 1 To pdf.totalPages(index)
            cboFrom.Items.Add(New ComboItem(CStr(i), CStr(i)))
            cboTo.Items.Add(New ComboItem(CStr(i), CStr(i)))
        Next
        cboFrom.SelectedIndex = pdf.pageFrom(index) - 1
        cboTo.SelectedIndex = pdf.pageTo(index) - 1
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        pdf.pageFrom(index) = CInt(CType(cboFrom.SelectedItem, ComboItem).Value)
        pdf.pageTo(index) = CInt(CType(cboTo.SelectedItem, ComboItem).Value)
    End Sub
End Class
