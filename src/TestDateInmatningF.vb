' Loads the rows of the TestForm table over ODBC into a grid and has the user enter dates in
' strict yyyy-MM-dd form, both in two grid columns and in a separate masked text box. On load,
' CreateDataSet fills the shared DataSet, columns 2 and 3 are swapped for masked columns, and only
' then are the formatting, validating and parsing handlers attached. A grid edit flows through
' them in turn: formatting turns a stored DateTime into text, validating rejects text that is not
' a real calendar date, and parsing turns accepted text back into a DateTime. The separate box
' records its last good date in previousDate on Enter and restores it whenever a later check
' fails.
Imports System.Data.Odbc
Imports System.Globalization

Public Class TestDateInmatningF
    Dim objConn As New Odbc.OdbcConnection
    Dim objCmd As New Odbc.OdbcCommand
    Dim dtAdapter As New OdbcDataAdapter
    Dim ds As New DataSet
    Private previousDate As DateTime ' Spara senaste giltiga datum

    Private Sub TestDateInmatningF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim workArea As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' The divisions give Doubles that are converted to Integer when assigned. For example, a
        ' work-area height of 1040 and a form height of 400 give Top = 520 - 200 = 320.
        Me.Top = (workArea.Height / 2) - (Me.Height / 2)
        Me.Left = (workArea.Width / 2) - (Me.Width / 2)

        ' Only the first table is used. Calling CreateDataSet again would fill the same shared
        ' DataSet again, so Load calls it once.
        Dim dv As DataView = CreateDataSet().Tables(0).DefaultView
        DataGridView1.AutoGenerateColumns = True
        DataGridView1.DataSource = dv

        ' Rubrikfärger
        With DataGridView1.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Gray
            .ForeColor = Color.White
            .Font = New Font(DataGridView1.Font, FontStyle.Bold)
        End With
        DataGridView1.RowHeadersWidth = 20

        ' The date columns are found by position, so at least four columns are needed. On too few
        ' columns the method returns early, which leaves the handlers unattached and the header
        ' labels unset.
        If DataGridView1.Columns.Count >= 4 Then
            DataGridView1.Columns(0).Width = 40
            DataGridView1.Columns(1).Width = 80
            DataGridView1.Columns(1).HeaderText = "Namn"
            DataGridView1.Columns(2).HeaderText = "Date1"
            DataGridView1.Columns(3).HeaderText = "Date2"

            ' Ersätt kolumnerna med maskade kolumner (YYYY-MM-DD)
            ReplaceWithMaskedColumn(2)
            ' Each replacement is inserted at the same index, so positions 2 and 3 still mean
            ' Date1 and Date2, which all three handlers rely on.
            ReplaceWithMaskedColumn(3)

            DataGridView1.Columns(2).DefaultCellStyle.BackColor = Color.Ivory
            DataGridView1.Columns(3).DefaultCellStyle.BackColor = Color.Ivory
        Else
            MessageBox.Show("För få kolumner i resultatet. Kontrollera SQL/Datakälla.", "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Registrera handlers för validering, format & parse
        AddHandler DataGridView1.CellValidating, AddressOf DataGridView1_CellValidating
        AddHandler DataGridView1.CellFormatting, AddressOf DataGridView1_CellFormatting
        AddHandler DataGridView1.CellParsing, AddressOf DataGridView1_CellParsing

        Ver.Text = "Version: " & vernr
        Huvud.Text = Prognamn & " - Test datuminmatning "

        datum.Text = Date.Today.ToString("yyyy-MM-dd")
        KlientIdl.Text = "KlientID: " & KlientID
        odbcsource.Text = "ODBCsource: " & odbcsourcer
        databas.Text = "Databasnamn: " & databasnamn

        MaskedTextBox1.Text = Date.Today.ToString("yyyy-MM-dd")

    End Sub

    ' Ersätter angiven kolumn med en duplikat av typen DataGridViewMaskedTextColumn
    Private Sub ReplaceWithMaskedColumn(ByVal index As Integer)
        ' An index outside the current columns is ignored.
        If DataGridView1.Columns.Count <= index Then Exit Sub

        Dim orig = DataGridView1.Columns(index)

        Dim dataProp As String = orig.DataPropertyName
        Dim header As String = orig.HeaderText
        Dim width As Integer = orig.Width

        ' DataPropertyName is copied so the new column binds to the same field. The mask
        ' 0000-00-00 asks for eight digits around fixed hyphens, and IncludeLiterals keeps those
        ' hyphens in the text, for example 2025-10-07, which is the form TryParseExact expects.
        Dim maskCol As New DataGridViewMaskedTextColumn With {
            .HeaderText = header,
            .Name = If(String.IsNullOrWhiteSpace(dataProp), String.Format("col{0}_masked", index), dataProp & "_masked"),
            .Mask = "0000-00-00",
            .HidePromptOnLeave = True,
            .PromptChar = "_"c,
            .TextMaskFormat = MaskFormat.IncludeLiterals,
            .DataPropertyName = dataProp,
            .Width = width
        }

        ' Removing before inserting keeps the column count unchanged.
        DataGridView1.Columns.RemoveAt(index)
        DataGridView1.Columns.Insert(index, maskCol)
    End Sub

    '------------------------------------------------------------------------------------------------
    ' CellValidating - validera strikt format & verklig kalenderdatum
    '------------------------------------------------------------------------------------------------
    Private Sub DataGridView1_CellValidating(ByVal sender As Object,
                                             ByVal e As DataGridViewCellValidatingEventArgs)
        ' Endast kolumn 2 (Date1) och 3 (Date2)
        If (e.ColumnIndex <> 2 AndAlso e.ColumnIndex <> 3) Then Exit Sub
        ' The placeholder row for new entries is not checked.
        If DataGridView1.Rows(e.RowIndex).IsNewRow Then Exit Sub

        ' A null value becomes empty text, and empty text is accepted, so a date cell may be left
        ' blank. Parsing also leaves blank text alone.
        Dim input As String = (If(e.FormattedValue, "")).ToString().Trim()
        If input = "" Then
            Exit Sub
        End If

        Dim parsed As DateTime
        ' The exact format also checks the calendar. For example, 2024-02-29 parses but 2023-02-29
        ' and 2025-13-01 do not.
        If Not DateTime.TryParseExact(input, "yyyy-MM-dd",
                                      CultureInfo.InvariantCulture,
                                      DateTimeStyles.None,
                                      parsed) Then
            ' Avbryt och visa felmeddelande
            e.Cancel = True
            ' Cancel keeps the user in the cell until a valid date or a blank is entered.
            MessageBox.Show(
                "Ogiltigt eller icke-existerande datum: " & input & vbCrLf &
                "Ange t.ex. 2025-10-07.",
                "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Rollback till tidigare giltigt värde om möjligt
            Dim prev = (If(DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "")).ToString()
            ' Because the edit was cancelled, the cell's Value still holds the last committed
            ' content, and that is written back into the editing control.
            Dim mtb = TryCast(DataGridView1.EditingControl, MaskedTextBox)
            If mtb IsNot Nothing Then
                mtb.Text = prev
                mtb.Focus()
                mtb.SelectAll()
            End If

            ' ErrorText shows an error marker on the cell. The valid branch clears it again.
            DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Ogiltigt datum (yyyy-MM-dd)."
        Else
            ' Giltigt
            DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
        End If
    End Sub

    '------------------------------------------------------------------------------------------------
    ' CellFormatting - visa alltid yyyy-MM-dd för datum i Date1 och Date2
    '------------------------------------------------------------------------------------------------
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object,
                                             ByVal e As DataGridViewCellFormattingEventArgs)
        ' DBNull and string values pass this first test but fail the DateTime check, so they are
        ' left untouched.
        If (e.ColumnIndex = 2 OrElse e.ColumnIndex = 3) AndAlso e.Value IsNot Nothing Then
            If TypeOf e.Value Is DateTime Then
                e.Value = CType(e.Value, DateTime).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
                ' Setting FormattingApplied stops the grid from applying its own formatting over
                ' this text.
                e.FormattingApplied = True
            End If
        End If
    End Sub

    '------------------------------------------------------------------------------------------------
    ' CellParsing - omvandla text till DateTime om giltigt
    '------------------------------------------------------------------------------------------------
    Private Sub DataGridView1_CellParsing(ByVal sender As Object,
                                          ByVal e As DataGridViewCellParsingEventArgs)
        If (e.ColumnIndex = 2 OrElse e.ColumnIndex = 3) AndAlso e.Value IsNot Nothing Then
            Dim s As String = e.Value.ToString().Trim()
            ' Blank text is left for the grid to handle, matching the validating handler, which
            ' lets blanks through.
            If s = "" Then Exit Sub

            Dim dt As DateTime
            ' If the parse fails, ParsingApplied stays false and the grid falls back to its own
            ' conversion. Validation normally rejects such text before this point.
            If DateTime.TryParseExact(s, "yyyy-MM-dd",
                                      CultureInfo.InvariantCulture,
                                      DateTimeStyles.None,
                                      dt) Then
                e.Value = dt
                e.ParsingApplied = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fill opens the closed connection itself and closes it afterwards. Rows are added to the
    ''' shared ds, so each call adds to what is already there.
    ''' </summary>
    Function CreateDataSet() As DataSet
        Dim source As String = "DSN=" & odbcsourcer & "; Database=" & CalenderDataBasnamn & ";Uid=v2000;Pwd=" & odbclosen
        Dim sql As String = "Select * FROM TestForm order by Namn"
        objConn.ConnectionString = source
        With objCmd
            .Connection = objConn
            .CommandText = sql
            .CommandType = CommandType.Text
        End With

        dtAdapter.SelectCommand = objCmd
        dtAdapter.Fill(ds)
        Return ds
    End Function

    ''' <summary>
    ''' The date is stored only if the current text parses. Otherwise previousDate keeps its older
    ''' value, which is DateTime.MinValue if nothing was ever stored. Load sets today's date first,
    ''' so the first Enter normally records today.
    ''' </summary>
    Private Sub MaskedTextBox1_Enter(sender As Object, e As EventArgs) Handles MaskedTextBox1.Enter
        ' Spara senaste giltiga datum vid fokus
        Dim datum As DateTime
        If DateTime.TryParseExact(MaskedTextBox1.Text, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, datum) Then
            previousDate = datum
        End If
    End Sub

    ''' <summary>
    ''' Both this check and the one on Leave restore previousDate, so an invalid entry never stays
    ''' in the box after focus moves on.
    ''' </summary>
    Private Sub MaskedTextBox1_TypeValidationCompleted(sender As Object, e As TypeValidationEventArgs) Handles MaskedTextBox1.TypeValidationCompleted
        ' Validera input efter avslutad validering

        Dim datum As DateTime
        If Not DateTime.TryParseExact(MaskedTextBox1.Text, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, datum) Then
            MessageBox.Show("Ogiltigt datum angivet. Återställer till föregående datum.", "Felaktigt datum", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            MaskedTextBox1.Text = previousDate.ToString("yyyy-MM-dd") ' Återställ till senaste giltiga datum
        End If
    End Sub

    ''' <summary>
    ''' Leave is raised before the control validates, so after a restore here the later
    ''' type-validation check sees a valid date and shows no second message.
    ''' </summary>
    Private Sub MaskedTextBox1_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox1.Leave
        ' Kontrollera giltighet när användaren lämnar MaskedTextBox
        Dim datum As DateTime
        If Not DateTime.TryParseExact(MaskedTextBox1.Text, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, datum) Then
            MessageBox.Show("Ogiltigt datum angivet. Återställer till föregående datum.", "Felaktigt datum", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            MaskedTextBox1.Text = previousDate.ToString("yyyy-MM-dd") ' Återställ till senaste giltiga datum
        End If
    End Sub

    Private Sub NyB_Click(sender As Object, e As EventArgs) Handles NyB.Click
        ' The text is copied as shown, hyphens included.
        Label16.Text = MaskedTextBox1.Text

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub MaskedTextBox1_MaskInputRejected(sender As Object, e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles MaskedTextBox1.MaskInputRejected

    End Sub
End Class
