''' <summary>
''' Each test shows a real Mainform, so that its Load builds the table, and then works its controls
''' as a user does.
''' </summary>
Public Class MainformTests

    Private Shared Function Open() As Mainform
        Dim form As New Mainform
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' The grid is found by its control name among the form's direct children, so renaming it
    ''' breaks every test.
    ''' </summary>
    Private Shared Function Grid(form As Mainform) As DataGridView
        Return form.Controls("D1")
    End Function

    ''' <summary>The names listed in the grid, leaving out the row kept for new entries.</summary>
    Private Shared Function Names(form As Mainform) As List(Of String)
        ' Column 0 holds the displayed name and column 1 the command, and the new-entry row is
        ' dropped because it holds no name.
        Return Grid(form).Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToList()
    End Function

    Private Shared Sub Search(form As Mainform, text As String)
        ' The assertions read the grid straight after this assignment, so they rely on the form
        ' refiltering from the text change itself.
        form.Controls("TextBox1").Text = text
    End Sub

    Private Shared Sub ClickRow(form As Mainform, row As Integer)
        ' OnCellClick is protected, so reflection calls it to raise CellClick on row row, column
        ' 0, as a mouse click would.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid(form), {New DataGridViewCellEventArgs(0, row)})
    End Sub

    <Fact>
    Public Sub StartCentresTheFormAndBuildsTheTable()
        Using form = Open()
            Dim bounds = Screen.PrimaryScreen.Bounds
            ' Integer division centres the form, so a 1920-pixel-wide screen and an 800-pixel-wide
            ' form give Left = 560.
            Assert.Equal((bounds.Width - form.Width) \ 2, form.Left)
            Assert.Equal((bounds.Height - form.Height) \ 2, form.Top)
            Search(form, "草")
            Assert.NotEmpty(Names(form))
        End Using
    End Sub

    <Fact>
    Public Sub SearchFindsIdPinyinAndCategory()
        Using form = Open()
            Search(form, "cutgrass")
            Assert.Equal({"草"}, Names(form))
            ' The doubled quotes make the literal c_give("cutgrass",num), and the click in the
            ' next test swaps num for the quantity.
            Assert.Equal("c_give(""cutgrass"",num)", Grid(form).Rows(0).Cells(1).Value)
            Search(form, "lvbaoshi")
            Assert.Equal({"绿宝石"}, Names(form))
            Search(form, "cailiao")
            Assert.Equal(72, Names(form).Count)
            Assert.Equal({"草", "树枝", "木头"}, Names(form).Take(3))
            Search(form, "")
            Assert.Empty(Names(form))
        End Using
    End Sub

    <Fact>
    Public Sub ClickCopiesTheRowWithTheQuantity()
        Using form = Open()
            CType(form.Controls("NumericUpDown1"), NumericUpDown).Value = 5
            Search(form, "cutgrass")
            ClickRow(form, 0)
            Assert.Equal("c_give(""cutgrass"",5)", Clipboard.GetText())
            Clipboard.SetText("before")
            ' The new-entry row has no command, so clicking it must leave the clipboard as it was.
            ClickRow(form, Grid(form).NewRowIndex)
            Assert.Equal("before", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub QuantityCopiesTheCurrentRowAgain()
        Using form = Open()
            Dim quantity As NumericUpDown = form.Controls("NumericUpDown1")
            Search(form, "cutgrass")
            quantity.Value = 7
            ' The quantity change alone recopies the selected row, with no click; after the empty
            ' search no row remains, so the clipboard keeps "before".
            Assert.Equal("c_give(""cutgrass"",7)", Clipboard.GetText())
            Search(form, "")
            Clipboard.SetText("before")
            quantity.Value = 8
            Assert.Equal("before", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheSearchAndTheGrid()
        Using form = Open()
            Search(form, "cutgrass")
            CType(form.Controls("Button2"), Button).PerformClick()
            Assert.Equal("", form.Controls("TextBox1").Text)
            Assert.Empty(Names(form))
        End Using
    End Sub

End Class
