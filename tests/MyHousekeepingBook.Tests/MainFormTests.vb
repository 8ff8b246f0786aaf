''' <summary>
''' Drives MainForm through its buttons with real forms shown, checking the book, the grids and the
''' summary. EntryForm runs modally, so a handler on Application.Idle finds the open, unanswered
''' dialog during its message loop and passes it to Answer. By default, Answer clicks cancel. Each
''' test replaces Answer before clicking, and Opened counts the dialogs answered. The book file is
''' deleted before and after each test, and Dispose closes every started form, so no entry carries
''' over between tests.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' This is the same path MainForm reads and writes.
    ''' </summary>
    Private ReadOnly BookFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MoneyData.xml")
    Private ReadOnly Started As New List(Of MainForm)
    '次に開く入力画面への答え (既定はキャンセル)
    Private Answer As Action(Of EntryForm) = Sub(entry) entry.CancelEntryButton.PerformClick()
    Private Opened As Integer

    Public Sub New()
        IO.File.Delete(BookFile)
        AddHandler Application.Idle, AddressOf AnswerEntry
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.Idle, AddressOf AnswerEntry
        For Each form In Started
            form.Close()
        Next
        IO.File.Delete(BookFile)
    End Sub

    Private Sub AnswerEntry(sender As Object, e As EventArgs)
        ' Requiring DialogResult None means a dialog whose result is already set is not answered
        ' again while it closes.
        Dim entry = Application.OpenForms.OfType(Of EntryForm)().FirstOrDefault(Function(f) f.Visible AndAlso f.DialogResult = DialogResult.None)
        If entry IsNot Nothing Then
            Opened += 1
            Answer(entry)
        End If
    End Sub

    Private Function StartedForm() As MainForm
        Dim form As New MainForm
        ' Show runs Load, so both files are read before the form is returned.
        form.Show()
        Started.Add(form)
        Return form
    End Function

    Private Function Book(form As MainForm) As String()
        Return (From row As MoneyDataSet.MoneyDataTableRow In form.MoneyDataSet1.MoneyDataTable
                Select String.Join(",", row.日付.ToString("yyyy-MM-dd"), row.分類, row.品名, row.金額, row.備考)).ToArray()
    End Function

    Private Function FormWithSecondOfTwoSelected() As MainForm
        Dim form = StartedForm()
        form.MoneyDataSet1.MoneyDataTable.AddMoneyDataTableRow(#12/1/2026#, "食費", "パン", 300, "朝")
        form.MoneyDataSet1.MoneyDataTable.AddMoneyDataTableRow(#12/2/2026#, "給料", "十二月分", 200000, "")
        ' Makes the second row current, which SelectedRow then returns.
        form.MoneyDataGridView.CurrentCell = form.MoneyDataGridView.Rows(1).Cells(0)
        Return form
    End Function

    <Fact>
    Public Sub StartReadsCategoriesAndBindsGridToBook()
        Dim form = StartedForm()
        Dim kinds = From category As CategoryDataSet.CategoryDataTableRow In form.CategoryDataSet1.CategoryDataTable
                    Select category.入出金分類 Distinct
        Assert.Equal({"入金", "出金"}, kinds.ToArray())
        Assert.Empty(Book(form))
        form.MoneyDataSet1.MoneyDataTable.AddMoneyDataTableRow(#12/1/2026#, "食費", "パン", 300, "")
        ' A count of 1 shows that the grid is bound to the table and has no extra new-row line.
        Assert.Equal(1, form.MoneyDataGridView.Rows.Count)
    End Sub

    <Fact>
    Public Sub AddCancelledChangesNothingAndOkAddsEntryDatedToday()
        Dim form = StartedForm()
        form.AddButton.PerformClick()
        ' The default Answer cancelled, so one dialog opened and nothing was added.
        Assert.Equal(1, Opened)
        Assert.Empty(Book(form))

        Answer = Sub(entry)
                     entry.ItemTextBox.Text = "お給料"
                     ' Date and category are left untouched, so the row gets today's date and the
                     ' first category, 給料.
                     entry.AmountUpDown.Value = 9999999
                     entry.OKButton.PerformClick()
                 End Sub
        form.AddButton.PerformClick()
        Assert.Equal({Today.ToString("yyyy-MM-dd") & ",給料,お給料,9999999,"}, Book(form))
        Assert.Equal(1, form.MoneyDataGridView.Rows.Count)

        '入力画面が 13 と見せる 12.5 は 13 で記帳する
        Dim shown As String = Nothing
        Answer = Sub(entry)
                     entry.AmountUpDown.Value = 12.5D
                     ' Read while the dialog is open, to compare the displayed text with the
                     ' booked amount.
                     shown = entry.AmountUpDown.Text
                     entry.OKButton.PerformClick()
                 End Sub
        form.AddButton.PerformClick()
        Assert.Equal("13", shown)
        Assert.Equal(13, form.MoneyDataSet1.MoneyDataTable(1).金額)
    End Sub

    <Fact>
    Public Sub ChangeFillsEntryFromSelectedRowAndWritesItBack()
        Dim form = FormWithSecondOfTwoSelected()
        Dim shown As Object() = Nothing
        Answer = Sub(entry)
                     ' Captured before any edit, this is what the dialog was filled with. The
                     ' amount comes back as a Decimal.
                     shown = {entry.DatePicker.Value, entry.CategoryComboBox.SelectedValue, entry.ItemTextBox.Text, entry.AmountUpDown.Value, entry.NoteTextBox.Text}
                     entry.DatePicker.Value = #12/3/2026#
                     entry.CategoryComboBox.SelectedValue = "賞与"
                     entry.NoteTextBox.Text = "冬"
                     entry.OKButton.PerformClick()
                 End Sub
        form.ChangeButton.PerformClick()
        Assert.Equal(New Object() {#12/2/2026#, "給料", "十二月分", 200000D, ""}, shown)
        Assert.Equal({"2026-12-01,食費,パン,300,朝", "2026-12-03,賞与,十二月分,200000,冬"}, Book(form))
    End Sub

    <Fact>
    Public Sub DeleteRemovesSelectedRow()
        Dim form = FormWithSecondOfTwoSelected()
        form.DeleteButton.PerformClick()
        Assert.Equal({"2026-12-01,食費,パン,300,朝"}, Book(form))
        Assert.Equal(1, form.MoneyDataGridView.Rows.Count)
    End Sub

    <Fact>
    Public Sub ChangeAndDeleteDoNothingWithoutSelection()
        Dim form = StartedForm()
        form.ChangeButton.PerformClick()
        form.DeleteButton.PerformClick()
        ' With an empty grid there is no current row, so both handlers return before creating a
        ' dialog.
        Assert.Equal(0, Opened)
        Assert.Empty(Book(form))
    End Sub

    <Fact>
    Public Sub BookWrittenOnCloseIsReadByNextStart()
        Dim form = StartedForm()
        Answer = Sub(entry)
                     entry.DatePicker.Value = #12/1/2026#
                     entry.CategoryComboBox.SelectedValue = "食費"
                     entry.ItemTextBox.Text = "パン"
                     entry.AmountUpDown.Value = 300
                     entry.NoteTextBox.Text = "朝"
                     entry.OKButton.PerformClick()
                 End Sub
        form.AddButton.PerformClick()
        ' Close runs FormClosed, which writes the file that the next StartedForm reads in Load.
        form.Close()
        Assert.Equal({"2026-12-01,食費,パン,300,朝"}, Book(StartedForm()))
    End Sub

    Private Function Summary(form As MainForm) As String()
        form.SumButton.PerformClick()
        Return (From row As SummaryDataSet.SumDataTableRow In form.SummaryDataSet1.SumDataTable
                Select String.Join(",", row.日付.ToString("yyyy-MM-dd"), row.入金合計, row.出金合計)).ToArray()
    End Function

    <Fact>
    Public Sub SumTotalsIncomeAndExpensePerDateInDateOrder()
        Dim form = StartedForm()
        Dim book = form.MoneyDataSet1.MoneyDataTable
        book.AddMoneyDataTableRow(#12/2/2026#, "給料", "十二月分", 200000, "")
        book.AddMoneyDataTableRow(#12/2/2026#, "食費", "パン", 300, "")
        book.AddMoneyDataTableRow(#12/1/2026#, "交通費", "バス", 220, "")
        book.AddMoneyDataTableRow(#12/2/2026#, "光熱費", "電気", 5000, "")
        book.AddMoneyDataTableRow(#12/1/2026#, "賞与", "冬", 300000, "")
        ' 12/1 has 賞与 300000 in and 交通費 220 out. 12/2 has 給料 200000 in and 300 + 5000 = 5300 out.
        ' Dates come out sorted even though they were entered unsorted.
        Assert.Equal({"2026-12-01,300000,220", "2026-12-02,200000,5300"}, Summary(form))
        Assert.Equal(2, form.SumDataGridView.Rows.Count)

        book.AddMoneyDataTableRow(#12/1/2026#, "食費", "米", 2000, "")
        ' The second sum clears and rebuilds, so 12/1 out becomes 220 + 2000 = 2220 with no
        ' duplicate rows.
        Assert.Equal({"2026-12-01,300000,2220", "2026-12-02,200000,5300"}, Summary(form))
    End Sub

    <Fact>
    Public Sub SumLeavesUnknownCategoryOutOfBothTotals()
        Dim form = StartedForm()
        ' An empty book yields no summary rows, not a zero row.
        Assert.Empty(Summary(form))
        form.MoneyDataSet1.MoneyDataTable.AddMoneyDataTableRow(#12/1/2026#, "不明", "何か", 1000, "")
        form.MoneyDataSet1.MoneyDataTable.AddMoneyDataTableRow(#12/1/2026#, "食費", "パン", 300, "")
        ' 不明 matches no category, so its 1000 is in neither total. The date row exists because
        ' grouping runs over entries, and income shows 0.
        Assert.Equal({"2026-12-01,0,300"}, Summary(form))
    End Sub
End Class
