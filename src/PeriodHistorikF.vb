' Shows archived period records from Periodarkiv in a grid, filtered by a date range and
' optionally by one period ID picked in a combo box. On load the form fills the combo from
' PeriodReg, then binds the grid to the table that CreateDataSet fills. Changing the combo
' selection reruns the query. The connection, command, adapter and DataSet are form-level fields
' reused by every query, so each fill lands in the same DataSet.
Imports System.Data.Odbc


Public Class PeriodHistorikF
    Dim objConn As New Odbc.OdbcConnection
    Dim objCmd As New Odbc.OdbcCommand
    Dim dtAdapter As New Odbc.OdbcDataAdapter
    ''' <summary>
    ''' Holds the grid's table across calls; Fill adds rows to the existing table instead of
    ''' replacing them, so it must be cleared before a refill to avoid repeated rows.
    ''' </summary>
    Dim ds As New DataSet

    Private Sub PeriodHistorikF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Find the largest height or widtn of the working area
        Dim WorkAr As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Centre the form.
        Me.Top = CInt((WorkAr.Height / 2) - (Me.Height / 2))
        Me.Left = CInt((WorkAr.Width / 2) - (Me.Width / 2))

        Ver.Text = "Version: " + vernr
        Huvud.Text = Prognamn + " - Planerade PeriodUppgifterna "
        datum.Text = today
        KlientIdl.Text = "KlientID:" + KlientID
        odbcsource.Text = "ODBCsource:" + odbcsourcer
        databas.Text = "Databasnamn:" + databasnamn
        Gnamn.Text = Firmanamn
        TOMTB.Text = today
        ' The range runs from this fixed start date to today, both kept as text and passed
        ' straight into the query parameters.
        FromTB.Text = "2011-01-01"
        ' The combo is filled before the grid query because CreateDataSet reads its text to decide
        ' whether to add the PeriodID condition.
        HamptaAllaPeriodiskaUPP("  ")

        '-----------Grid-Decoration--------------
        DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView

        'Black Gray header
        With DataGridView1.ColumnHeadersDefaultCellStyle
            .BackColor = Color.Gray
            .ForeColor = Color.White
            .Font = New Font(DataGridView1.Font, FontStyle.Bold)
        End With

        ' Sätta width pÅ Fält/Kolumner
        DataGridView1.Width = 900
        DataGridView1.RowHeadersWidth = 40
        ' These widths index columns 0 to 5, so the query must return at least six columns or this
        ' throws.
        DataGridView1.Columns(0).Width = DataGridView1.Columns(0).MinimumWidth
        DataGridView1.Columns(1).Width = 200
        DataGridView1.Columns(2).Width = 70
        DataGridView1.Columns(3).Width = 400
        DataGridView1.Columns(4).Width = 80
        DataGridView1.Columns(5).Width = 80
    End Sub

    Public Function CreateDataSet() As DataSet
        ' SQL Connection string
        Dim strConnString As String = "DSN=" + odbcsourcer + "; Database=" + CalenderDataBasnamn + ";Uid=v2000;Pwd=" + odbclosen

        ' SQL select stringen kommandot.
        Dim strQ_Selectstring As String = "Select * FROM Periodarkiv "
        ' ODBC parameters are positional: each ? takes the next added parameter in order, so the
        ' names below are ignored and the add order must match.
        strQ_Selectstring &= "Where Datum >= ? "
        strQ_Selectstring &= "And  Datum <= ? "
        ' Picking "Alla" drops the PeriodID condition and shows every period within the date
        ' range.
        If PeriodiskaUppgifternaCB.Text <> "Alla" Then
            strQ_Selectstring &= "And PeriodID= ? "
        End If


        strQ_Selectstring &= "  order by  Datum desc"

        ' Configurera kommando och databasförbindelsen.
        objConn.ConnectionString = strConnString

        With objCmd
            .Connection = objConn
            .CommandText = strQ_Selectstring
            .CommandType = CommandType.Text
            .Parameters.Clear()
            .Parameters.AddWithValue("@from", FromTB.Text)
            .Parameters.AddWithValue("@tom", TOMTB.Text)
            If PeriodiskaUppgifternaCB.Text <> "Alla" Then
                .Parameters.AddWithValue("@periodid", PeriodiskaUppgifternaCB.Text)
            End If
        End With

        ' Skapa datasetet 
        dtAdapter.SelectCommand = objCmd
        ' The adapter opens the closed connection itself and closes it again after filling.
        dtAdapter.Fill(ds)
        Return ds

    End Function

    Public Function HamptaAllaPeriodiskaUPP(ID As String)
        ' SQL Connection string
        Dim connString As String
        connString = "DSN=" + odbcsourcer + "; Database=" + CalenderDataBasnamn + ";Uid=v2000;Pwd=" + odbclosen

        Dim MyConnection As New Odbc.OdbcConnection(connString)

        MyConnection.Open()

        Dim strSQL As String
        strSQL = "SELECT * FROM PeriodReg "
        ' Only IDs greater than the passed value are listed, in ascending order.
        strSQL &= "  Where PeriodiskID > ?  "

        strSQL &= " order by PeriodiskID "


        Dim MyCommand As New OdbcCommand(strSQL, MyConnection)
        MyCommand.Parameters.AddWithValue("@id", ID)
        Dim Myreader As Odbc.OdbcDataReader = MyCommand.ExecuteReader(CommandBehavior.CloseConnection)


        PeriodiskaUppgifternaCB.Items.Clear()
        ' With no rows the combo stays empty and gets no "Alla" entry; otherwise "Alla" is added
        ' after every ID.
        If Not Myreader.HasRows Then
        Else
            While (Myreader.Read())

                PeriodiskaUppgifternaCB.Items.Add(nullhantering(Myreader("PeriodiskID"), "S"))
            End While
            PeriodiskaUppgifternaCB.Items.Add("Alla")

        End If

        MyConnection.Close()

        Return " "


    End Function

    Private Sub AvslutaB_Click(sender As Object, e As EventArgs) Handles AvslutaB.Click
        Close()
    End Sub

    Private Sub PeriodiskaUppgifternaCB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PeriodiskaUppgifternaCB.SelectedIndexChanged
        ' This call rebinds the grid, but the table then holds old and new rows together; the
        ' clear and second fill below leave only the rows for the new selection.
        DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView

        ' Under Mono emptying the view while the grid shows its new-row placeholder opens a
        ' pending new row that hides the refilled rows, so the placeholder is off meanwhile.
        DataGridView1.AllowUserToAddRows = False
        If ds IsNot Nothing Then
            ds.Clear()
        End If
        CreateDataSet()
        DataGridView1.AllowUserToAddRows = True
        DataGridView1.Refresh()

    End Sub
End Class
