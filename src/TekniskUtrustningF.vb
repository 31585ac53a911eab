' Lists, filters, edits and deletes rows of the TekniskUtrustning table through ODBC, showing them
' in DataGridView1 and in a set of edit fields. CreateDataSet builds the filtered query and
' refills the shared DataSet; after every change, each caller binds Tables(0).DefaultView to the
' grid and then calls ChangeColor1, which needs the rows to be bound already. Clicking a row
' copies its cells into the edit fields. Saving deletes and re-inserts the row with the same
' UtrID, and deleting removes it. The four HamtaDoc handlers pick or open a document file under
' one root folder.
Imports System.IO
Imports System.Data.Odbc

Public Class TekniskUtrustningF
    ''' <summary>
    ''' These four objects live as long as the form and are reused by every CreateDataSet call. Each
    ''' filter result is filled into the same ds, and the form binds only its Tables(0).
    ''' </summary>
    Dim objConn As New System.Data.Odbc.OdbcConnection
    Dim objCmd As New System.Data.Odbc.OdbcCommand
    Dim dtAdapter As New System.Data.Odbc.OdbcDataAdapter
    Dim ds As New DataSet
    Private Sub TekniskUtrustningF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim screenBounds As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' Centers the form in the primary screen's working area. For example, a working height of
        ' 1080 and a form height of 600 give Top = 540 - 300 = 240, and a width of 1920 with a
        ' form width of 800 gives Left = 960 - 400 = 560.
        Top = CInt((screenBounds.Height / 2) - (Me.Height / 2))
        Left = CInt((screenBounds.Width / 2) - (Me.Width / 2))
        ' From here to the end of Load, any run-time error is skipped and the next statement runs,
        ' so a failed fill or missing column leaves the grid partly set up instead of stopping the
        ' form.
        On Error Resume Next
        Ver.Text = "Version: " + vernr
        Huvud.Text = Prognamn + " - Teknisk Utrustnings Register "
        datum.Text = today
        KlientIdl.Text = "KlientID:" + KlientID
        odbcsource.Text = "ODBCsource:" + odbcsourcer
        databas.Text = "Databasnamn:" + databasnamn
        Gnamn.Text = Firmanamn

        DataGridView1.EnableHeadersVisualStyles = False
        DataGridView1.RowTemplate.Height = 30

        With DataGridView1.ColumnHeadersDefaultCellStyle
            .BackColor = Color.SaddleBrown
            .ForeColor = Color.White
            .Font = New Font("Segoe UI", 10, FontStyle.Bold)
        End With
        ' Binding must come before ChangeColor1 and the column-width line, because both read the
        ' grid's generated rows and columns.
        DataGridView1.Size = New System.Drawing.Size(600, 360)
        DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView
        ChangeColor1()
        Dim boldFont = New Font(DataGridView1.Font, FontStyle.Bold)

        DataGridView1.ColumnHeadersDefaultCellStyle.Font = boldFont

        DataGridView1.RowHeadersWidth = 20

        ' Column 1 holds the equipment type from Select *, and it is shrunk to its minimum width.
        DataGridView1.Columns(1).Width = DataGridView1.Columns(1).MinimumWidth

    End Sub
    Public Function CreateDataSet() As DataSet

        ' Fill adds rows to tables already in the DataSet, so old rows are cleared first to keep
        ' earlier results out of the new ones.
        ' Under Mono emptying the view while the grid shows its new-row placeholder opens a
        ' pending new row that hides the refilled rows, so the placeholder is off until the fill.
        DataGridView1.AllowUserToAddRows = False
        If Not ds Is Nothing Then
            ds.Clear()                  'data set clears OLD values
        End If

        Dim strODBC As String = "DSN=" + odbcsourcer + "; Database=" + CalenderDataBasnamn + ";Uid=v2000;Pwd=" + odbclosen
        Dim strSQL As String = "Select * FROM TekniskUtrustning "
        Dim lokalLängd As String
        Dim utrIDLängd As String

        ' objCmd is the same command on every call, so its positional parameters from the last
        ' query must go before new ones are added.
        objCmd.Parameters.Clear()
        ' UtrustningTypCB is the filter combo above the grid, separate from UtrustningstypCB in
        ' the edit fields. "Alla" means no type filter, but the clause still drops rows whose type
        ' is two characters or fewer.
        If UtrustningTypCB.Text = "Alla" Then
            strSQL = strSQL & "Where len(Utrustningstyp) > 2  "
        Else
            ' ODBC parameters are matched by position, not by name, so each AddWithValue must
            ' follow the same order as the ? marks it adds to strSQL.
            strSQL = strSQL & "Where Utrustningstyp = ? "
            objCmd.Parameters.AddWithValue("?", UtrustningTypCB.Text)
        End If

        If LokalRB.Checked = True Then
            ' Prefix search, for example: SokLokalTB = "A12" gives length 3 and the clause "And
            ' Left(Lokal,3) = ?" with "A12", which matches "A12", "A12b" and so on. Only the
            ' length is put into the text; the search value itself goes in as a parameter.
            lokalLängd = Len(SokLokalTB.Text)
            strSQL = strSQL & "  And Left(Lokal," & lokalLängd & ") = ? "
            objCmd.Parameters.AddWithValue("?", SokLokalTB.Text)
        End If

        If UtrustningIDRB.Checked = True Then
            ' The same prefix match as the Lokal search, applied to UtrID with the length of
            ' SokUtrIDTB.
            utrIDLängd = Len(SokUtrIDTB.Text)
            strSQL = strSQL & "  And Left(UtrID," & utrIDLängd & ") = ? "
            objCmd.Parameters.AddWithValue("?", SokUtrIDTB.Text)
        End If
        ' Sorting by UtrID gives the grid a stable row order after every refill.
        strSQL = strSQL & "  order by UtrID"
        objConn.ConnectionString = strODBC

        With objCmd
            .Connection = objConn
            .CommandText = strSQL
            .CommandType = CommandType.Text
        End With
        dtAdapter.SelectCommand = objCmd
        ' Fill creates Tables(0) on the first call and adds rows to it later. A failed connection
        ' or query throws from here, and then AllowUserToAddRows stays False.
        dtAdapter.Fill(ds)
        DataGridView1.AllowUserToAddRows = True

        Return (ds)
    End Function

    Private Sub AvslutaB_Click(sender As Object, e As EventArgs) Handles AvslutaB.Click
        Me.Close()

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' The control indexes below rely on the column order returned by Select *, because the
        ' grid's columns are generated from it. Adding or reordering table columns shifts every
        ' field.
        Dim RowIndex As Integer = DataGridView1.CurrentRow.Index

        ' Each cell goes through nullhantering with "S" before it reaches a text box.
        UtrIDTB.Text = nullhantering(DataGridView1(0, RowIndex).Value, "S")
        UtrustningstypCB.Text = nullhantering(DataGridView1(1, RowIndex).Value, "S")
        UtrBenämningTB.Text = nullhantering(DataGridView1(2, RowIndex).Value, "S")
        UtrInfoTB.Text = nullhantering(DataGridView1(3, RowIndex).Value, "S")
        SerienummerTB.Text = nullhantering(DataGridView1(4, RowIndex).Value, "S")
        FastighetTB.Text = nullhantering(DataGridView1(5, RowIndex).Value, "S")
        LokalTB.Text = nullhantering(DataGridView1(6, RowIndex).Value, "S")
        AnsvarigTB.Text = nullhantering(DataGridView1(7, RowIndex).Value, "S")
        AnskaffningsårTB.Text = nullhantering(DataGridView1(8, RowIndex).Value, "S")
        ModelTB.Text = nullhantering(DataGridView1(9, RowIndex).Value, "S")
        LeverantörTB.Text = nullhantering(DataGridView1(10, RowIndex).Value, "S")
        UnderhållningsBehovTB.Text = nullhantering(DataGridView1(11, RowIndex).Value, "S")
        UndhållsinstruktionerTB.Text = nullhantering(DataGridView1(12, RowIndex).Value, "S")
        InfoDokumentATB.Text = nullhantering(DataGridView1(13, RowIndex).Value, "S")
        InfoDokumentBTB.Text = nullhantering(DataGridView1(14, RowIndex).Value, "S")
        InfoDokumentCTB.Text = nullhantering(DataGridView1(15, RowIndex).Value, "S")
        InfoDokumentDTB.Text = nullhantering(DataGridView1(16, RowIndex).Value, "S")
        InköpskostnadTB.Text = nullhantering(DataGridView1(17, RowIndex).Value, "S")
        VärdeTB.Text = nullhantering(DataGridView1(18, RowIndex).Value, "S")
        StatusTB.Text = nullhantering(DataGridView1(19, RowIndex).Value, "S")
    End Sub

    ''' <summary>
    ''' Saving is a replace by key: any row with this UtrID is deleted and the form contents are
    ''' inserted again. With a UtrID that is not in the table, for example after NyB, the delete
    ''' removes nothing and the insert adds a new row.
    ''' </summary>
    Private Sub SparaB_Click(sender As Object, e As EventArgs) Handles SparaB.Click
        ' Fills the shared timestamp once, when it holds fewer than three characters.
        If Len(timestamp) < 3 Then
            timestamp = gettimestamp()
        End If
        Dim objtransConn As OdbcConnection
        Dim strODBC As String
        Dim strSQL As String
        strODBC = "DSN=" + odbcsourcer + "; Database=" + CalenderDataBasnamn + ";Uid=v2000;Pwd=" + odbclosen
        objtransConn = New OdbcConnection(strODBC)
        objtransConn.Open()
        ' The delete and the insert are one transaction, so an item whose insert fails keeps
        ' its old row. Close rolls back what was not committed.
        Dim objtrans As OdbcTransaction = objtransConn.BeginTransaction()
        Try
            strSQL = "DELETE FROM TekniskUtrustning "
            strSQL = strSQL + " Where UtrID = ? "
            Dim objcmd As New OdbcCommand(strSQL, objtransConn, objtrans)
            objcmd.Parameters.AddWithValue("?", UtrIDTB.Text)
            objcmd.ExecuteNonQuery()

            ' kältext collects column names and kvaltext collects one ? per column. värden must be
            ' appended in the same order, because the parameters are matched by position.
            Dim kältext As String, kvaltext As String   'kältext kolummnamet, kvaltext kolumnvärdet
            Dim värden As New List(Of String)

            kältext = ""
            kvaltext = ""

            strSQL = "INSERT INTO  TekniskUtrustning"
            kältext = kältext + "UtrID" + ","
            kvaltext = kvaltext + "?" + ","
            ' All 20 values are sent as text, exactly as typed, so the database or driver must
            ' accept strings for numeric columns such as Inköpkostnad and Värde.
            värden.Add(UtrIDTB.Text)
            kältext = kältext + "UtrustningsTyp" + ","
            kvaltext = kvaltext + "?" + ","
            värden.Add(UtrustningstypCB.Text)
            kältext = kältext + "UtrBenämning" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(UtrBenämningTB.Text)
            kältext = kältext + "UtrInfo" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(UtrInfoTB.Text)
            kältext = kältext + "Fastighet" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(FastighetTB.Text)
            kältext = kältext + "Lokal" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(LokalTB.Text)
            kältext = kältext + "Ansvarig" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(AnsvarigTB.Text)
            kältext = kältext + "Anskaffningsår" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(AnskaffningsårTB.Text)
            kältext = kältext + "TillverkareModel" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(ModelTB.Text)
            kältext = kältext + "Leverantör" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(LeverantörTB.Text)
            kältext = kältext + "Underhållbehov" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(UnderhållningsBehovTB.Text)
            kältext = kältext + "UnderhållsInstruktioner" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(UndhållsinstruktionerTB.Text)
            kältext = kältext + "Inköpkostnad" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(InköpskostnadTB.Text)
            kältext = kältext + "Värde" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(VärdeTB.Text)
            kältext = kältext + "Status" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(StatusTB.Text)
            kältext = kältext + "DokumentationFil" + ", "
            kvaltext = kvaltext + "?" + ", "
            ' The document boxes map to DokumentationFil and BildFil1–3, in the order A, B, C, D.
            värden.Add(InfoDokumentATB.Text)
            kältext = kältext + "BildFil1" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(InfoDokumentBTB.Text)
            kältext = kältext + "BildFil2" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(InfoDokumentCTB.Text)
            kältext = kältext + "BildFil3" + ", "
            kvaltext = kvaltext + "?" + ", "
            värden.Add(InfoDokumentDTB.Text)
            ' The last column and placeholder have no trailing comma, so the lists close cleanly
            ' inside the parentheses below.
            kältext = kältext + "Serienummer "
            kvaltext = kvaltext + "? "
            värden.Add(SerienummerTB.Text)

            ' Produces INSERT INTO TekniskUtrustning(UtrID,UtrustningsTyp,UtrBenämning, ...,
            ' Serienummer ) VALUES (?,?,?, ..., ? );
            strSQL = strSQL + "(" + kältext + ")" + " VALUES ("
            strSQL = strSQL + kvaltext + ");"
            objcmd = New OdbcCommand(strSQL, objtransConn, objtrans)
            For Each värde As String In värden
                objcmd.Parameters.AddWithValue("?", värde)
            Next
            objcmd.ExecuteNonQuery()
            objtrans.Commit()
        Finally
            ' An exception from either statement still leaves through here, after the connection
            ' is closed, so the grid refresh below runs only after a commit.
            objtransConn.Close()
        End Try
        ' DataSource is a DataView, and .Table is its underlying table, which is emptied before
        ' the refill binds a fresh view.
        DataGridView1.DataSource.Table.Rows.Clear()
        DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView
        ChangeColor1()

    End Sub

    Private Sub UtrustningTypCB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles UtrustningTypCB.SelectedIndexChanged
        If Not ds Is Nothing Then
            ds.Clear()                  'data set clears OLD values
        End If
        ' Changing the type filter re-runs the query with the other current search settings as
        ' well.
        DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView
        DataGridView1.Refresh()
        ChangeColor1()
    End Sub


    Private Sub HamtaDocAB_Click(sender As Object, e As EventArgs) Handles HamtaDocAB.Click
        ' Document names are stored without a folder and are always resolved against rotmapp.
        Dim rotmapp As String = "F:/V2012TekUdoc/"

        ' An empty box means no document is linked yet, so the user picks one. Otherwise the
        ' stored name is opened.
        If String.IsNullOrWhiteSpace(InfoDokumentATB.Text) Then
            ' Ingen filsökväg finns, hämta dokument via dialogruta
            Dim filhämtare As New OpenFileDialog()
            filhämtare.InitialDirectory = rotmapp
            filhämtare.Filter = "Alla filer (*.*)|*.*"
            filhämtare.Title = "Välj ett dokument"
            filhämtare.RestoreDirectory = False

            If filhämtare.ShowDialog() = DialogResult.OK Then
                Dim valdFil As String = filhämtare.FileName
                ' Only the file name is kept. A file chosen outside rotmapp is opened now, but
                ' later lookups combine the name with rotmapp and can report it missing.
                InfoDokumentATB.Text = System.IO.Path.GetFileName(valdFil)

                Try
                    ' Öppna filen
                    Process.Start(valdFil)

                Catch ex As Exception
                    ' Hantera eventuella fel
                    MessageBox.Show("Kunde inte öppna filen: " & ex.Message, "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            End If

        Else
            ' En filsökväg finns, öppna filen
            Dim sökväg As String = System.IO.Path.Combine(rotmapp, InfoDokumentATB.Text)

            ' The existence check comes first so that a missing file shows a warning with the full
            ' path instead of a failed start.
            If System.IO.File.Exists(sökväg) Then
                Try
                    ' Öppna filen
                    Process.Start(sökväg)

                Catch ex As Exception
                    ' Hantera eventuella fel
                    MessageBox.Show("Kunde inte öppna filen: " & ex.Message, "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

            Else
                ' Filen finns inte
                MessageBox.Show("Filen finns inte: " & sökväg, "Fil saknas", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as HamtaDocAB_Click, for InfoDokumentBTB.
    ''' </summary>
    Private Sub HamtaDocBB_Click(sender As Object, e As EventArgs) Handles HamtaDocBB.Click
        Dim rotmapp As String = "F:/V2012TekUdoc/"

        If String.IsNullOrWhiteSpace(InfoDokumentBTB.Text) Then
            ' Ingen filsökväg finns, hämta dokument via dialogruta
            Dim filhämtare As New OpenFileDialog()
            filhämtare.InitialDirectory = rotmapp
            filhämtare.Filter = "Alla filer (*.*)|*.*"
            filhämtare.Title = "Välj ett dokument"
            filhämtare.RestoreDirectory = True

            If filhämtare.ShowDialog() = DialogResult.OK Then
                Dim valdFil As String = filhämtare.FileName
                InfoDokumentBTB.Text = System.IO.Path.GetFileName(valdFil)

                Try
                    ' Öppna filen
                    Process.Start(valdFil)

                Catch ex As Exception
                    ' Hantera eventuella fel
                    MessageBox.Show("Kunde inte öppna filen: " & ex.Message, "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            End If

        Else
            ' En filsökväg finns, öppna filen
            Dim sökväg As String = System.IO.Path.Combine(rotmapp, InfoDokumentBTB.Text)

            If System.IO.File.Exists(sökväg) Then
                Try
                    ' Öppna filen
                    Process.Start(sökväg)

                Catch ex As Exception
                    ' Hantera eventuella fel
                    MessageBox.Show("Kunde inte öppna filen: " & ex.Message, "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

            Else
                ' Filen finns inte
                MessageBox.Show("Filen finns inte: " & sökväg, "Fil saknas", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as HamtaDocAB_Click, for InfoDokumentCTB.
    ''' </summary>
    Private Sub HamtaDocCB_Click(sender As Object, e As EventArgs) Handles HamtaDocCB.Click
        Dim rotmapp As String = "F:/V2012TekUdoc/"

        If String.IsNullOrWhiteSpace(InfoDokumentCTB.Text) Then
            ' Ingen filsökväg finns, hämta dokument via dialogruta
            Dim filhämtare As New OpenFileDialog()
            filhämtare.InitialDirectory = rotmapp
            filhämtare.Filter = "Alla filer (*.*)|*.*"
            filhämtare.Title = "Välj ett dokument"
            filhämtare.RestoreDirectory = True

            If filhämtare.ShowDialog() = DialogResult.OK Then
                Dim valdFil As String = filhämtare.FileName
                InfoDokumentCTB.Text = System.IO.Path.GetFileName(valdFil)

                Try
                    ' Öppna filen
                    Process.Start(valdFil)

                Catch ex As Exception
                    ' Hantera eventuella fel
                    MessageBox.Show("Kunde inte öppna filen: " & ex.Message, "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            End If

        Else
            ' En filsökväg finns, öppna filen
            Dim sökväg As String = System.IO.Path.Combine(rotmapp, InfoDokumentCTB.Text)

            If System.IO.File.Exists(sökväg) Then
                Try
                    ' Öppna filen
                    Process.Start(sökväg)

                Catch ex As Exception
                    ' Hantera eventuella fel
                    MessageBox.Show("Kunde inte öppna filen: " & ex.Message, "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

            Else
                ' Filen finns inte
                MessageBox.Show("Filen finns inte: " & sökväg, "Fil saknas", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as HamtaDocAB_Click, for InfoDokumentDTB.
    ''' </summary>
    Private Sub HamtaDocDB_Click(sender As Object, e As EventArgs) Handles HamtaDocDB.Click
        Dim rotmapp As String = "F:/V2012TekUdoc/"

        If String.IsNullOrWhiteSpace(InfoDokumentDTB.Text) Then
            ' Ingen filsökväg finns, hämta dokument via dialogruta
            Dim filhämtare As New OpenFileDialog()
            filhämtare.InitialDirectory = rotmapp
            filhämtare.Filter = "Alla filer (*.*)|*.*"
            filhämtare.Title = "Välj ett dokument"
            filhämtare.RestoreDirectory = True

            If filhämtare.ShowDialog() = DialogResult.OK Then
                Dim valdFil As String = filhämtare.FileName
                InfoDokumentDTB.Text = System.IO.Path.GetFileName(valdFil)

                Try
                    ' Öppna filen
                    Process.Start(valdFil)

                Catch ex As Exception
                    ' Hantera eventuella fel
                    MessageBox.Show("Kunde inte öppna filen: " & ex.Message, "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try
            End If

        Else
            ' En filsökväg finns, öppna filen
            Dim sökväg As String = System.IO.Path.Combine(rotmapp, InfoDokumentDTB.Text)

            If System.IO.File.Exists(sökväg) Then
                Try
                    ' Öppna filen
                    Process.Start(sökväg)

                Catch ex As Exception
                    ' Hantera eventuella fel
                    MessageBox.Show("Kunde inte öppna filen: " & ex.Message, "Fel", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

            Else
                ' Filen finns inte
                MessageBox.Show("Filen finns inte: " & sökväg, "Fil saknas", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Empties every edit field that CellClick fills and SparaB_Click saves, so a new item can be
    ''' typed from a blank form.
    ''' </summary>
    Sub nolla()
        UtrIDTB.Text = ""
        UtrustningstypCB.Text = ""
        UtrBenämningTB.Text = ""
        UtrInfoTB.Text = ""
        SerienummerTB.Text = ""
        FastighetTB.Text = ""
        LokalTB.Text = ""
        AnsvarigTB.Text = ""
        AnskaffningsårTB.Text = ""
        ModelTB.Text = ""
        LeverantörTB.Text = ""
        UnderhållningsBehovTB.Text = ""
        UndhållsinstruktionerTB.Text = ""
        InfoDokumentATB.Text = ""
        InfoDokumentBTB.Text = ""
        InfoDokumentCTB.Text = ""
        InfoDokumentDTB.Text = ""
        InköpskostnadTB.Text = ""
        VärdeTB.Text = ""
        StatusTB.Text = ""
    End Sub

    Private Sub NyB_Click(sender As Object, e As EventArgs) Handles NyB.Click
        nolla()
    End Sub

    ''' <summary>
    ''' Shows every label, field and document button. This is the layout for the type
    ''' "KomplettInfo".
    ''' </summary>
    Sub Komplettvisning()
        Label3.Visible = True
        UtrustningstypCB.Visible = True
        Label10.Visible = True
        UtrIDTB.Visible = True
        Label2.Visible = True
        UtrBenämningTB.Visible = True
        Label1.Visible = True
        UtrInfoTB.Visible = True
        Label7.Visible = True
        SerienummerTB.Visible = True
        Label4.Visible = True
        FastighetTB.Visible = True
        Label5.Visible = True
        LokalTB.Visible = True
        Label6.Visible = True
        AnsvarigTB.Visible = True
        Label18.Visible = True
        AnskaffningsårTB.Visible = True

        Label17.Visible = True
        ModelTB.Visible = True
        Label16.Visible = True
        LeverantörTB.Visible = True
        Label21.Visible = True
        UnderhållningsBehovTB.Visible = True
        Label20.Visible = True
        UndhållsinstruktionerTB.Visible = True
        Label9.Visible = True
        InfoDokumentATB.Visible = True
        HamtaDocAB.Visible = True
        Label11.Visible = True
        InfoDokumentBTB.Visible = True
        HamtaDocBB.Visible = True
        Label12.Visible = True
        InfoDokumentCTB.Visible = True
        HamtaDocCB.Visible = True
        Label13.Visible = True
        InfoDokumentDTB.Visible = True
        HamtaDocDB.Visible = True
        Label19.Visible = True
        InköpskostnadTB.Visible = True
        Label23.Visible = True
        VärdeTB.Visible = True
        StatusL.Visible = True
        StatusTB.Visible = True
        Label14.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the extra-information, acquisition-year, maintenance, document and cost fields,
    ''' leaving the basic identification, location and status fields. Hidden fields keep their text
    ''' and are still saved.
    ''' </summary>
    Sub Enkelvisning()
        Label3.Visible = True
        UtrustningstypCB.Visible = True
        Label10.Visible = True
        UtrIDTB.Visible = True
        Label2.Visible = True
        UtrBenämningTB.Visible = True
        Label1.Visible = False
        UtrInfoTB.Visible = False
        Label7.Visible = True
        SerienummerTB.Visible = True
        Label4.Visible = True
        FastighetTB.Visible = True
        Label5.Visible = True
        LokalTB.Visible = True
        Label6.Visible = True
        AnsvarigTB.Visible = True
        Label18.Visible = False
        AnskaffningsårTB.Visible = False

        Label17.Visible = True
        ModelTB.Visible = True
        Label16.Visible = True
        LeverantörTB.Visible = True
        Label21.Visible = False
        UnderhållningsBehovTB.Visible = False
        Label20.Visible = False
        UndhållsinstruktionerTB.Visible = False
        Label9.Visible = False
        InfoDokumentATB.Visible = False
        HamtaDocAB.Visible = False
        Label11.Visible = False
        InfoDokumentBTB.Visible = False
        HamtaDocBB.Visible = False
        Label12.Visible = False
        InfoDokumentCTB.Visible = False
        HamtaDocCB.Visible = False
        Label13.Visible = False
        InfoDokumentDTB.Visible = False
        HamtaDocDB.Visible = False
        Label19.Visible = False
        InköpskostnadTB.Visible = False
        Label23.Visible = False
        VärdeTB.Visible = False
        StatusL.Visible = True
        StatusTB.Visible = True
        Label14.Visible = False
    End Sub

    Private Sub Huvud_Click(sender As Object, e As EventArgs) Handles Huvud.Click
        ChangeColor1()

    End Sub

    Private Sub UtrustningstypCB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles UtrustningstypCB.SelectedIndexChanged
        ' Only the exact text "KomplettInfo" gives the full layout. Any other type, including an
        ' empty one, gives the reduced layout.
        If UtrustningstypCB.Text = "KomplettInfo" Then
            Komplettvisning()
        Else
            Enkelvisning()
        End If
    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs) Handles Label14.Click

    End Sub

    Private Sub RaderaB_Click(sender As Object, e As EventArgs) Handles RaderaB.Click
        ' Nothing is deleted unless the user answers Yes.
        Dim result As DialogResult = MessageBox.Show("Ska posten raderas?",
                                "Godkänna?",
                                 MessageBoxButtons.YesNo,
                                MessageBoxIcon.Warning)

        If result = DialogResult.Yes Then

            If Len(timestamp) < 3 Then
                timestamp = gettimestamp()
            End If
            Dim objtransConn As OdbcConnection
            Dim strODBC As String
            Dim strSQL As String
            strODBC = "DSN=" + odbcsourcer + "; Database=" + CalenderDataBasnamn + ";Uid=v2000;Pwd=" + odbclosen
            objtransConn = New OdbcConnection(strODBC)
            objtransConn.Open()
            strSQL = "DELETE FROM TekniskUtrustning "
            strSQL = strSQL + " Where UtrID = ? "
            ' A single DELETE needs no transaction. The connection is closed even if the statement
            ' throws, and in that case the grid refresh and message do not run.
            Dim objcmd As New OdbcCommand(strSQL, objtransConn)
            objcmd.Parameters.AddWithValue("?", UtrIDTB.Text)
            Try
                objcmd.ExecuteNonQuery()
            Finally
                objtransConn.Close()
            End Try
            ' The refill mirrors the end of SparaB_Click, so the deleted row disappears from the
            ' grid.
            DataGridView1.DataSource.Table.Rows.Clear()
            DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView
            ChangeColor1()
            MessageBox.Show("Raderad")
        Else
            MessageBox.Show("Ej raderad")
        End If

    End Sub

    Private Sub SokLokalTB_TextChanged(sender As Object, e As EventArgs) Handles SokLokalTB.TextChanged

    End Sub

    Private Sub SokLokalTB_KeyUp(sender As Object, e As KeyEventArgs) Handles SokLokalTB.KeyUp
        ' The search runs only on Enter, not on every key.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            If Not ds Is Nothing Then
                ds.Clear()                  'data set clears OLD values
            End If
            DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView
            DataGridView1.Refresh()
            ChangeColor1()

        End If

    End Sub

    Private Sub SokUtrIDTB_TextChanged(sender As Object, e As EventArgs) Handles SokUtrIDTB.TextChanged

    End Sub

    Private Sub SokUtrIDTB_KeyUp(sender As Object, e As KeyEventArgs) Handles SokUtrIDTB.KeyUp
        ' The same Enter-triggered refill as SokLokalTB_KeyUp, using the UtrID prefix search.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            If Not ds Is Nothing Then
                ds.Clear()                  'data set clears OLD values
            End If
            DataGridView1.DataSource = CreateDataSet().Tables(0).DefaultView
            DataGridView1.Refresh()
            ChangeColor1()

        End If
    End Sub

    ''' <summary>
    ''' Alternates row backgrounds between white and light yellow, starting with white on the first
    ''' row, and makes every cell bold. Rows are counted in grid order, including the new-row
    ''' placeholder.
    ''' </summary>
    Sub ChangeColor()
        Dim i As Integer
        i = 0
        For Each row As DataGridViewRow In DataGridView1.Rows

            For Each ColumnCell As DataGridViewCell In row.Cells

                ColumnCell.Style.Font = New Font(DataGridView1.Font, FontStyle.Bold)

            Next

            If i = 0 Then

                row.DefaultCellStyle.BackColor = Color.White
                i = 1
            Else
                row.DefaultCellStyle.BackColor = Color.LightYellow
                i = 0
            End If
            For Each ColumnCell As DataGridViewCell In row.Cells

                ColumnCell.Style.Font = New Font(DataGridView1.Font, FontStyle.Bold)

            Next
        Next row
    End Sub
    ''' <summary>
    ''' Colors each row by the type in column 1: "Enkel" rows get a brown background with bold white
    ''' text, and every other value gets light gray with black text. Because each row's style is set
    ''' both ways, a row whose type changes is recolored correctly on the next call.
    ''' </summary>
    Sub ChangeColor1()
        Dim colorv As String
        colorv = ""
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' Cell 1 is the type column of Select *, so this depends on the same column order as
            ' CellClick.
            colorv = row.Cells(1).Value
            If colorv = "Enkel" Then
                row.DefaultCellStyle.BackColor = Color.SaddleBrown
                row.DefaultCellStyle.ForeColor = Color.White
                row.DefaultCellStyle.Font = New Font(DataGridView1.Font, FontStyle.Bold)

            Else
                row.DefaultCellStyle.BackColor = Color.LightGray
                row.DefaultCellStyle.ForeColor = Color.Black
            End If
        Next row
        ' Mono does not repaint rows whose style changed, so the grid is repainted here.
        DataGridView1.Invalidate()
    End Sub


    Private Sub SamtligaRB_CheckedChanged(sender As Object, e As EventArgs) Handles SamtligaRB.CheckedChanged

    End Sub
End Class
