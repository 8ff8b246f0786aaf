''' <summary>
''' Dialog for one book entry. The constructor binds the category list and sets the date to today.
''' Values reads or fills all five inputs as one array.
''' </summary>
Public Class EntryForm

    Public Sub New(categoryTable As CategoryDataSet.CategoryDataTableDataTable)
        InitializeComponent()
        CategoryComboBox.DataSource = categoryTable
        DatePicker.Value = Today
    End Sub

    '入力欄の値 (MoneyDataTable の列の順: 日付, 分類, 品名, 金額, 備考)
    Public Property Values As Object()
        Get
            ' The amount is rounded half away from zero, so 12.5 is booked as 13, matching what
            ' the spin box shows.
            Return New Object() {DatePicker.Value.Date, CategoryComboBox.SelectedValue, ItemTextBox.Text, CInt(Math.Round(AmountUpDown.Value, MidpointRounding.AwayFromZero)), NoteTextBox.Text}
        End Get
        Set(value As Object())
            DatePicker.Value = value(0)
            CategoryComboBox.SelectedValue = value(1)
            ItemTextBox.Text = value(2)
            AmountUpDown.Value = value(3)
            NoteTextBox.Text = value(4)
        End Set
    End Property
End Class
