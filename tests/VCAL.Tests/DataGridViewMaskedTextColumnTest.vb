''' <summary>
''' Checks that the mask settings on DataGridViewMaskedTextColumn reach three places: the
''' MaskedEditingControl used while editing, the column's clone and its cell template, and the cells
''' already in a grid. The first test drives a real edit on a shown form. The second changes the
''' column after rows have been added.
''' </summary>
Public Class DataGridViewMaskedTextColumnTest
    Function NyKolumn() As DataGridViewMaskedTextColumn
        Return New DataGridViewMaskedTextColumn With {.Mask = "00-00", .PromptChar = "#"c, .HidePromptOnLeave = False,
                                                       .TextMaskFormat = MaskFormat.ExcludePromptAndLiterals}
    End Function

    <Fact>
    Sub C1_InställningarnaNårEditornOchKlonen()
        ' The grid sits on a shown form so it has a handle and BeginEdit can create the editing
        ' control.
        Using f As New Form
            Dim g As New DataGridView
            f.Controls.Add(g)
            g.Columns.Add(NyKolumn())
            g.Rows.Add("1234")
            f.Show()
            g.Focus()
            g.CurrentCell = g(0, 0)
            g.BeginEdit(True)
            Dim editor = Assert.IsType(Of MaskedEditingControl)(g.EditingControl)
            Assert.Equal("00-00|#|False|ExcludePromptAndLiterals", String.Join("|", editor.Mask, editor.PromptChar, editor.HidePromptOnLeave, editor.TextMaskFormat))
            ' ExcludePromptAndLiterals leaves out the dash from the mask, so the stored digits
            ' come back as 1234; switching to IncludeLiterals gives 12-34.
            Assert.Equal("1234", editor.GetEditingControlFormattedValue(DataGridViewDataErrorContexts.Formatting))
            editor.TextMaskFormat = MaskFormat.IncludeLiterals
            Assert.Equal("12-34", editor.GetEditingControlFormattedValue(DataGridViewDataErrorContexts.Formatting))
            g.CancelEdit()
        End Using

        Dim klon = CType(NyKolumn().Clone(), DataGridViewMaskedTextColumn)
        Assert.Equal("00-00|#|False|ExcludePromptAndLiterals", String.Join("|", klon.Mask, klon.PromptChar, klon.HidePromptOnLeave, klon.TextMaskFormat))
        Dim cell = CType(CType(klon.CellTemplate, DataGridViewMaskedTextBoxCell).Clone(), DataGridViewMaskedTextBoxCell)
        Assert.Equal("00-00|#", cell.Mask & "|" & cell.PromptChar)
    End Sub

    <Fact>
    Sub C1_MaskNårCellernaIRutnätet()
        Using g As New DataGridView
            Dim kol = NyKolumn()
            g.Columns.Add(kol)
            g.Rows.Add("1") : g.Rows.Add("2")
            ' A Mask set after the rows exist reaches both existing cells, but PromptChar does
            ' not, so the first cell keeps '#'.
            kol.Mask = "000"
            kol.PromptChar = "*"c
            Assert.Equal("000,000", String.Join(",", g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CType(r.Cells(0), DataGridViewMaskedTextBoxCell).Mask)))
            Assert.Equal("#"c, CType(g(0, 0), DataGridViewMaskedTextBoxCell).PromptChar)
        End Using
    End Sub
End Class
