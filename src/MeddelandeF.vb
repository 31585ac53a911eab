Imports System.Data.OleDb
Imports System.Data.Odbc

Imports System.Data
Imports Microsoft.VisualBasic


Public Class MeddelandeF


    Dim objConn As OdbcConnection = New OdbcConnection
    Dim objCmd As OdbcCommand = New OdbcCommand
    Dim dtAdapter As OdbcDataAdapter = New OdbcDataAdapter
    Dim ds As DataSet = New DataSet
    ''' <summary>
    ''' The builder derives the insert, update and delete commands for dtAdapter from its
    ''' SelectCommand, so Spara_Click's Update depends on it being tied to this adapter.
    ''' </summary>
    Dim builder As OdbcCommandBuilder = New OdbcCommandBuilder(dtAdapter)


    Private Sub MeddelandeF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim workingarea = Screen.PrimaryScreen.WorkingArea
        Me.Top = CInt(workingarea.Height / 2 - Me.Height / 2)
        Me.Left = CInt(workingarea.Width / 2 - Me.Width / 2)

        Ver.Text = "Version: " & vernr
        Huvud.Text = Prognamn & " - Systemmeddelande"
        datum.Text = today
        KlientIdl.Text = "KlientID:" & KlientID
        odbcsource.Text = "ODBCsource:" & odbcsourcer
        databas.Text = "Databasnamn:" & databasnamn
        Gnamn.Text = Firmanamn

        DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView
        AddHandler ds.Tables(0).DefaultView.ListChanged, AddressOf Vy_ListChanged

        Dim style As DataGridViewCellStyle
        style = DataGridView1.ColumnHeadersDefaultCellStyle
        style.BackColor = Color.Gray
        style.ForeColor = Color.White
        style.Font = New Font(DataGridView1.Font, FontStyle.Bold)
        style = Nothing
        Dim ch As New DataGridViewCheckBoxColumn
        ' Inserting the unbound checkbox at index 4 shifts the bound columns from 4 onwards up by
        ' one, so indexes 5 to 7 here and in the click and add-row handlers count it.
        DataGridView1.Columns.Insert(4, ch)

        DataGridView1.Columns(0).Width = DataGridView1.Columns(0).MinimumWidth
        DataGridView1.Columns(1).Width = DataGridView1.Columns(1).MinimumWidth
        DataGridView1.Columns(2).Width = DataGridView1.Columns(2).MinimumWidth
        DataGridView1.Columns(3).Width = DataGridView1.Columns(3).MinimumWidth
        DataGridView1.Columns(4).HeaderText = "Bekräfta"
        DataGridView1.Columns(4).Width = 70
        DataGridView1.Columns(5).Width = 620
        DataGridView1.Columns(6).Width = 50
        DataGridView1.Columns(7).Width = 60
    End Sub

    Public Function CreateDataSet() As DataSet
        Dim constring As String = "DSN=VadminODBC; Database=Emailrelay ;Uid=v2000;Pwd=" & odbclosen

        Dim strSQL As String = ""
        strSQL = "SELECT * FROM Programmeddelande "
        ' ODBC binds the ? markers by position, so the parameter name is ignored and the order of
        ' the added parameters must match. Rows for 'Alla' are shown to every client.
        strSQL += " where KlientID = ? "
        strSQL += " or  KlientID = 'Alla' "
        'Order By nedan
        strSQL += " order by datum desc"
        objConn.ConnectionString = constring
        With objCmd
            .Connection = objConn
            .CommandText = strSQL
            .CommandType = CommandType.Text
            ' objCmd is a field and is reused, so clearing prevents a second parameter from
            ' building up.
            .Parameters.Clear()
            .Parameters.AddWithValue("@KlientID", KlientID)
        End With

        dtAdapter.SelectCommand = objCmd
        dtAdapter.Fill(ds)

        Return ds
    End Function
  
    Private Sub AvslutaK_Click(sender As Object, e As EventArgs) Handles AvslutaK.Click
        Me.Close()
    End Sub


    Private Sub Spara_Click(sender As Object, e As EventArgs) Handles Spara.Click
        ' Uppdatera Poster 
        Dim ds2 As DataSet
        ds2 = ds.GetChanges()
        ' GetChanges returns Nothing when no row was changed, so Update is skipped.
        If ds2 IsNot Nothing Then
            dtAdapter.Update(ds.Tables(0))
        End If
        ' Marks all rows as unchanged so the next save does not send them again.
        ds.AcceptChanges()
    End Sub

    Dim c As Integer
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        c = DataGridView1.CurrentCell.ColumnIndex


        ' The checkbox is not bound, so only the date written to column 7 is saved.
        If c = 4 Then

            DataGridView1(7, DataGridView1.CurrentRow.Index).Value = today

        End If
    End Sub

    Dim redigeringAvslutas As Boolean

    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' The edited row, a new one too, is committed to the view as soon as a cell edit ends.
        redigeringAvslutas = True
        DataGridView1.BindingContext(DataGridView1.DataSource).EndCurrentEdit()
        redigeringAvslutas = False
        NyRadAvslutad()
    End Sub

    ''' <summary>
    ''' Under Mono the grid commits an open new row as soon as the current row changes, also when
    ''' nothing was typed into it. A new row committed that way, not by an ended cell edit, is taken
    ''' away again.
    ''' </summary>
    Private Sub Vy_ListChanged(sender As Object, e As ComponentModel.ListChangedEventArgs)
        Dim vy As DataView = sender
        If Not DataGridView1.AllowUserToAddRows AndAlso Not redigeringAvslutas AndAlso e.ListChangedType = ComponentModel.ListChangedType.ItemAdded AndAlso
            Not vy(e.NewIndex).IsNew Then
            vy(e.NewIndex).Delete()
            NyRadAvslutad()
        End If
    End Sub

    Private Sub DataGridView1_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridView1.CurrentCellChanged
        ' Mono's grid opens a new row when its placeholder row becomes current. From the last row, or
        ' in an empty grid, it opens two and commits the first one empty; with no current cell
        ' meanwhile it opens one.
        Dim cell As DataGridViewCell = DataGridView1.CurrentCell
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso cell IsNot Nothing AndAlso cell.RowIndex = DataGridView1.NewRowIndex AndAlso
            cell.RowIndex >= DataGridView1.BindingContext(DataGridView1.DataSource).Count Then
            DataGridView1.CurrentCell = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Under Mono the placeholder row is off while a new row is open (see UserAddedRow). When the
    ''' row is committed or taken away, the extra row that Mono's grid shows for a committed new row
    ''' goes, the grid's private mark of an open new row, which nothing public clears, is cleared,
    ''' and the placeholder row comes back.
    ''' </summary>
    Private Sub NyRadAvslutad()
        If DataGridView1.AllowUserToAddRows Then
            Return
        End If
        If DataGridView1.Rows.Count > DataGridView1.BindingContext(DataGridView1.DataSource).Count Then
            DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 1)
        End If
        GetType(DataGridView).GetField("new_row_editing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(DataGridView1, False)
        DataGridView1.AllowUserToAddRows = True
    End Sub

    Private Sub DataGridView1_UserAddedRow(sender As Object, e As DataGridViewRowEventArgs) Handles DataGridView1.UserAddedRow

        ' Fills the hidden columns and marks a new row as unconfirmed.
        DataGridView1(0, DataGridView1.CurrentRow.Index).Value = gettimestamp()
        DataGridView1(1, DataGridView1.CurrentRow.Index).Value = KlientID
        DataGridView1(2, DataGridView1.CurrentRow.Index).Value = Prognamn & " " & vernr
        DataGridView1(3, DataGridView1.CurrentRow.Index).Value = today
        DataGridView1(7, DataGridView1.CurrentRow.Index).Value = "Obekräftad"
        ' Mono's grid cancels an open new row and opens another whenever the current cell moves while
        ' its placeholder row is on, so the placeholder is off until the row is committed or taken
        ' away (NyRadAvslutad). The message cell becomes current.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            DataGridView1.AllowUserToAddRows = False
            DataGridView1.CurrentCell = DataGridView1(5, DataGridView1.CurrentRow.Index)
        End If


    End Sub
End Class
