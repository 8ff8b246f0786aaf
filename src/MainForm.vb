''' <summary>
''' Keeps a household book in a dataset loaded from an XML file beside the program at start and
''' written back on close. Add and Change show EntryForm modally and copy its Values array straight
''' into a row's ItemArray. So the dialog's field order must match the table's columns. Sum rebuilds
''' a per-date table of income and expense totals by joining entries to categories.
''' </summary>
Public Class MainForm

    Private ReadOnly MoneyDataFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MoneyData.xml")

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The category file is read every time. The book file is read only if it exists, since
        ' none is written before the first close.
        CategoryDataSet1.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CategoryData.xml"))
        If IO.File.Exists(MoneyDataFile) Then
            MoneyDataSet1.ReadXml(MoneyDataFile)
        End If
    End Sub

    Private Sub MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        MoneyDataSet1.WriteXml(MoneyDataFile)
    End Sub

    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        Using entry As New EntryForm(CategoryDataSet1.CategoryDataTable)
            If entry.ShowDialog(Me) = DialogResult.OK Then
                Dim row As MoneyDataSet.MoneyDataTableRow = MoneyDataSet1.MoneyDataTable.NewMoneyDataTableRow()
                row.ItemArray = entry.Values
                MoneyDataSet1.MoneyDataTable.AddMoneyDataTableRow(row)
            End If
        End Using
    End Sub

    Private Sub ChangeButton_Click(sender As Object, e As EventArgs) Handles ChangeButton.Click
        Dim row As MoneyDataSet.MoneyDataTableRow = SelectedRow()
        If row Is Nothing Then Return
        Using entry As New EntryForm(CategoryDataSet1.CategoryDataTable)
            ' Filling the dialog before showing it means that OK writes back every field,
            ' including unchanged ones.
            entry.Values = row.ItemArray
            If entry.ShowDialog(Me) = DialogResult.OK Then
                row.ItemArray = entry.Values
            End If
        End Using
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As EventArgs) Handles DeleteButton.Click
        Dim row As MoneyDataSet.MoneyDataTableRow = SelectedRow()
        If row IsNot Nothing Then
            MoneyDataSet1.MoneyDataTable.RemoveMoneyDataTableRow(row)
        End If
    End Sub

    Private Function SelectedRow() As MoneyDataSet.MoneyDataTableRow
        If MoneyDataGridView.CurrentRow Is Nothing Then Return Nothing
        ' The grid's current row carries a DataRowView, and its Row is the entry to change or
        ' remove.
        Return CType(MoneyDataGridView.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    Private Sub SumButton_Click(sender As Object, e As EventArgs) Handles SumButton.Click
        ' Cleared first, because each click rebuilds the whole summary from the book.
        SummaryDataSet1.SumDataTable.Clear()
        Dim days = From money As MoneyDataSet.MoneyDataTableRow In MoneyDataSet1.MoneyDataTable
                   Group money By money.日付 Into Group
                   Order By 日付
        For Each day In days
            SummaryDataSet1.SumDataTable.AddSumDataTableRow(day.日付, Total(day.Group, "入金"), Total(day.Group, "出金"))
        Next
    End Sub

    Private Function Total(moneys As IEnumerable(Of MoneyDataSet.MoneyDataTableRow), kind As String) As Integer
        ' An entry whose category is not in the category table joins to nothing, so it counts in
        ' neither total. A kind with no matching entries sums to 0.
        Return Aggregate money In moneys
               Join category As CategoryDataSet.CategoryDataTableRow In CategoryDataSet1.CategoryDataTable
               On money.分類 Equals category.分類
               Where category.入出金分類 = kind
               Into Sum(money.金額)
    End Function
End Class
