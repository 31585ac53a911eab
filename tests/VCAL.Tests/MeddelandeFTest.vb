''' <summary>
''' Tests the system-message form against the Programmeddelande table in the Emailrelay database.
''' The constructor reseeds three messages before opening the form: one for the configured client,
''' one for all clients and one for another client. Every test therefore starts from the same rows,
''' and the base class disposes the form afterwards. Clicks and typing go through the grid's
''' protected handlers, and results are read back from the database.
''' </summary>
Public Class MeddelandeFTest
    Inherits FormulärTest(Of MeddelandeF)

    Sub New()
        KörSql("Emailrelay", "DELETE FROM Programmeddelande")
        KörSql("Emailrelay", "INSERT INTO Programmeddelande VALUES " &
               "('20261201100000000','Klient1','VCAL 1.0','2026-12-01','Backup i natt','Info','Obekräftad'), " &
               "('20261210100000000','Alla','VCAL 1.0','2026-12-10','Ny version','Info','Obekräftad'), " &
               "('20261211100000000','Annan','VCAL 1.0','2026-12-11','Syns inte','Info','Obekräftad')")
        f = Öppna(Of MeddelandeF)()
    End Sub

    Function Bekräftad(id As String) As Object
        Return HämtaVärde("Emailrelay", "SELECT Bekräftad FROM Programmeddelande WHERE MeddelandeID = ?", id)
    End Function

    <Fact>
    Sub M1_ListarKlientensOchAllasNyastFörst()
        ' Only the client's own row and the all-clients row are listed, newest first; the other
        ' client's row is left out. Column 5 holds the message text and column 4 the confirm
        ' checkbox.
        Assert.Equal("Ny version,Backup i natt", Kolumn(f.DataGridView1, 5))
        Assert.IsType(Of DataGridViewCheckBoxColumn)(f.DataGridView1.Columns(4))
        Assert.Equal("Bekräfta", f.DataGridView1.Columns(4).HeaderText)
        Assert.Equal("Version: 1.0|VCAL - Systemmeddelande|" & today & "|KlientID:Klient1|ODBCsource:VadminODBC|Databasnamn:VCalender|Firma AB",
                     String.Join("|", f.Ver.Text, f.Huvud.Text, f.datum.Text, f.KlientIdl.Text, f.odbcsource.Text, f.databas.Text, f.Gnamn.Text))
    End Sub

    ''' <summary>
    ''' Klickar mitt i cellen som användaren: musknappen ned och upp.
    ''' </summary>
    Sub Klicka(kolumn As Integer, rad As Integer)
        Dim ruta = f.DataGridView1.GetCellDisplayRectangle(kolumn, rad, False)
        ' Integer division gives the cell centre: a rectangle at X 100 with width 61 gives x 130.
        Dim mus As New MouseEventArgs(MouseButtons.Left, 1, ruta.X + ruta.Width \ 2, ruta.Y + ruta.Height \ 2, 0)
        For Each metod In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            Händelse(f.DataGridView1, metod, mus)
        Next
    End Sub

    ''' <summary>
    ''' Skriver texten tecken för tecken genom rutnätets tangenthantering och trycker Enter i
    ''' redigeringsrutan.
    ''' </summary>
    Sub SkrivOchEnter(text As String)
        Dim g = f.DataGridView1
        Dim tangenter = g.GetType().GetMethod("ProcessKeyEventArgs", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each tecken In text
            ' Enter below is sent to EditingControl, so these characters must already have started
            ' an edit in the cell.
            tangenter.Invoke(g, {Message.Create(g.Handle, &H102, New IntPtr(AscW(tecken)), IntPtr.Zero)})
        Next
        g.EditingControl.PreProcessMessage(Message.Create(g.EditingControl.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero))
        Application.DoEvents()
    End Sub

    Function Antal() As Integer
        Return CInt(HämtaVärde("Emailrelay", "SELECT COUNT(*) FROM Programmeddelande"))
    End Function

    Function Ny(meddelande As String) As Object
        Return HämtaVärde("Emailrelay", "SELECT CONCAT_WS('|', LENGTH(MeddelandeID), KlientID, Program, Datum, Bekräftad) FROM Programmeddelande WHERE Meddelande = ?", meddelande)
    End Function

    <Fact>
    Sub M2_BekräftelseSedanNyRadSparasBåda()
        Klicka(4, 1)
        ' Ticking the confirm box on the client's row writes today's date into column 7 at once,
        ' before anything is saved.
        Assert.Equal(today, f.DataGridView1(7, 1).Value)
        Klicka(5, f.DataGridView1.NewRowIndex)
        SkrivOchEnter("Ny skrivare")
        f.Spara.PerformClick()
        Assert.Equal(today, Bekräftad("20261201100000000"))
        Assert.Equal("Obekräftad", Bekräftad("20261210100000000"))
        ' The new row gets a 17-character ID, the length of the gettimestamp pattern, plus the
        ' configured client, the program, today's date and the state Obekräftad.
        Assert.Equal("17|Klient1|VCAL 1.0|" & today & "|Obekräftad", Ny("Ny skrivare"))
        ' Four rows in all: the three seeded, including the other client's, plus the new one.
        Assert.Equal(4, Antal())
    End Sub

    <Fact>
    Sub M3_TvåNyaRaderFyllsOchInfogas()
        Klicka(5, f.DataGridView1.NewRowIndex)
        SkrivOchEnter("Ett")
        Klicka(5, f.DataGridView1.NewRowIndex)
        SkrivOchEnter("Två")
        f.Spara.PerformClick()
        Assert.Equal("17|Klient1|VCAL 1.0|" & today & "|Obekräftad", Ny("Ett"))
        Assert.Equal("17|Klient1|VCAL 1.0|" & today & "|Obekräftad", Ny("Två"))
        Assert.Equal(5, Antal())
    End Sub

    <Fact>
    Sub M4_SparaUtanÄndringOchAvsluta()
        f.Spara.PerformClick()
        Assert.Equal(3, Antal())
        Assert.Equal("Obekräftad", Bekräftad("20261201100000000"))
        f.AvslutaK.PerformClick()
        Assert.False(f.Visible)
    End Sub
End Class
