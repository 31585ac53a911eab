Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Gemensamt för testerna: inställningarna som Sub Main läser, egna rader i databasen och
''' meddelanderutor som stängs från testet.
''' </summary>
Module Hjalp
    Sub KörSql(databas As String, sql As String, ParamArray värden() As Object)
        HämtaVärde(databas, sql, värden)
    End Sub

    Function HämtaVärde(databas As String, sql As String, ParamArray värden() As Object) As Object
        LäsInställningar()
        Using conn As New OdbcConnection("DSN=" & odbcsourcer & "; Database=" & databas & ";Uid=v2000;Pwd=" & odbclosen)
            conn.Open()
            Dim cmd As New OdbcCommand(sql, conn)
            For Each värde In värden
                cmd.Parameters.AddWithValue("?", värde)
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Visar formuläret som programmet gör; Load körs.
    ''' </summary>
    Function Öppna(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Värdena i kolumnen för alla rader utom den nya, åtskilda med komma.
    ''' </summary>
    Function Kolumn(grid As DataGridView, index As Integer) As String
        Return String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(index).Value.ToString()))
    End Function

    ''' <summary>
    ''' Anropar kontrollens skyddade On-metod, som när användaren gör händelsen.
    ''' </summary>
    Sub Händelse(kontroll As Control, metod As String, e As EventArgs)
        kontroll.GetType().GetMethod(metod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kontroll, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Kör åtgärden; varje meddelanderuta som visas under tiden besvaras med svar. Ger rutornas
    ''' texter, en per rad.
    ''' </summary>
    Function Meddelanden(åtgärd As Action, Optional svar As DialogResult = DialogResult.OK) As String
        Dim texter As String = ""
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                                       texter &= f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f) & vbLf
                                       f.DialogResult = svar
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            åtgärd()
            Application.DoEvents()
        Finally
            t.Stop()
        End Try
        Return texter
    End Function
End Module

''' <summary>
''' Ett test av formuläret f, som stängs efter varje test.
''' </summary>
Public MustInherit Class FormulärTest(Of T As Form)
    Implements IDisposable

    Protected f As T

    Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub
End Class
