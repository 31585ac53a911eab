''' <summary>
''' Tests the date-entry form, whose grid shows the TestForm table with masked date columns. The
''' constructor seeds two rows, one with an empty second date, and opens the form. Skriv edits Date1
''' on the first row and returns the text of any message boxes raised when the edit ends.
''' </summary>
Public Class TestDateInmatningFTest
    Inherits FormulärTest(Of TestDateInmatningF)

    Sub New()
        KörSql("VCalender", "DELETE FROM TestForm")
        KörSql("VCalender", "INSERT INTO TestForm (Namn, Date1, Date2) VALUES ('Bertil','2025-01-02',NULL), ('Anna','2024-12-31','2025-06-07')")
        f = Öppna(Of TestDateInmatningF)()
    End Sub

    ''' <summary>
    ''' Skriver texten i Date1 på första raden, som användaren, och avslutar redigeringen.
    ''' </summary>
    Function Skriv(text As String) As String
        Dim g = f.DataGridView1
        g.Focus()
        g.CurrentCell = g(2, 0)
        g.BeginEdit(True)
        CType(g.EditingControl, MaskedTextBox).Clear()
        g.EditingControl.Text = text
        Return Meddelanden(Sub() g.EndEdit())
    End Function

    <Fact>
    Sub D1_MaskadeDatumkolumnerOchEtiketter()
        Dim g = f.DataGridView1
        ' Rows are ordered by Namn, so row 0 is the row whose Date1 is filled and shown as
        ' yyyy-MM-dd below.
        Assert.Equal("Anna,Bertil", Kolumn(g, 1))
        For Each i In {2, 3}
            Dim kol = Assert.IsType(Of DataGridViewMaskedTextColumn)(g.Columns(i))
            Assert.Equal("0000-00-00", kol.Mask)
            Assert.Equal(Color.Ivory, kol.DefaultCellStyle.BackColor)
        Next
        Assert.Equal("Date1,Date2", g.Columns(2).HeaderText & "," & g.Columns(3).HeaderText)
        Assert.Equal("2024-12-31", g(2, 0).FormattedValue)
        Assert.Equal("Version: 1.0|" & today & "|KlientID: Klient1|" & today, String.Join("|", f.Ver.Text, f.datum.Text, f.KlientIdl.Text, f.MaskedTextBox1.Text))
    End Sub

    <Fact>
    Sub D1_FörFåKolumnerVisarFel()
        ' The form opened by the constructor is disposed first; the new form is stored in f so the
        ' base class disposes it.
        f.Dispose()
        KörSql("VCalender", "RENAME TABLE TestForm TO TestFormSpar")
        Try
            ' A two-column TestForm makes loading stop with a message, and Ver keeps its design
            ' text.
            KörSql("VCalender", "CREATE TABLE TestForm (ID INT, Namn VARCHAR(10))")
            Dim text = Meddelanden(Sub()
                                       f = New TestDateInmatningF()
                                       f.Show()
                                   End Sub)
            Assert.StartsWith("För få kolumner i resultatet.", text)
            Assert.Equal("Version", f.Ver.Text)
        Finally
            KörSql("VCalender", "DROP TABLE TestForm")
            KörSql("VCalender", "RENAME TABLE TestFormSpar TO TestForm")
        End Try
    End Sub

    <Fact>
    Sub D2_OgiltigaDatumNekasGiltigaOchTommaTas()
        Dim g = f.DataGridView1
        For Each fel In {"20250230", "2025"}
            ' An impossible day in February and a year on its own are both rejected in the same
            ' way: a message, an error text on the cell, and the old value kept. CancelEdit then
            ' leaves the failed edit.
            Assert.StartsWith("Ogiltigt eller icke-existerande datum: 2025", Skriv(fel))
            Assert.Equal("Ogiltigt datum (yyyy-MM-dd).", g(2, 0).ErrorText)
            Assert.Equal(#2024-12-31#, g(2, 0).Value)
            g.CancelEdit()
        Next

        Assert.Equal("", Skriv("20250615"))
        ' The mask supplies the dashes, so eight digits become a date value and the cell's error
        ' text is cleared.
        Assert.Equal(#2025-06-15#, g(2, 0).Value)
        Assert.Equal("", g(2, 0).ErrorText & "")

        Assert.Equal("", Skriv(""))
        ' An empty entry is stored as DBNull rather than refused.
        Assert.Equal(DBNull.Value, g(2, 0).Value)
    End Sub

    <Fact>
    Sub D3_DatumrutanÅterställsOchAnvänds()
        Händelse(f.MaskedTextBox1, "OnEnter", EventArgs.Empty)
        f.MaskedTextBox1.Text = "2025-13-40"
        ' Leaving the date box with an impossible month and day restores the value it had on
        ' entry, here today's date.
        Assert.Equal("Ogiltigt datum angivet. Återställer till föregående datum." & vbLf,
                     Meddelanden(Sub() Händelse(f.MaskedTextBox1, "OnLeave", EventArgs.Empty)))
        Assert.Equal(today, f.MaskedTextBox1.Text)

        f.MaskedTextBox1.Text = "2025-03-04"
        ' NyB copies the date box's text into Label16.
        f.NyB.PerformClick()
        Assert.Equal("2025-03-04", f.Label16.Text)
    End Sub
End Class
