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
        Assert.Equal("Ny version,Backup i natt", Kolumn(f.DataGridView1, 5))
        Assert.IsType(Of DataGridViewCheckBoxColumn)(f.DataGridView1.Columns(4))
        Assert.Equal("Bekräfta", f.DataGridView1.Columns(4).HeaderText)
        Assert.Equal("Version: 1.0|VCAL - Systemmeddelande|" & today & "|KlientID:Klient1|ODBCsource:VadminODBC|Databasnamn:VCalender|Firma AB",
                     String.Join("|", f.Ver.Text, f.Huvud.Text, f.datum.Text, f.KlientIdl.Text, f.odbcsource.Text, f.databas.Text, f.Gnamn.Text))
    End Sub

    <Fact>
    Sub M2_BekräftaSkriverDagensDatumSomSparas()
        f.DataGridView1.CurrentCell = f.DataGridView1(4, 1)
        Händelse(f.DataGridView1, "OnCellContentClick", New DataGridViewCellEventArgs(4, 1))
        Assert.Equal(today, f.DataGridView1(7, 1).Value)
        f.Spara.PerformClick()
        Assert.Equal(today, Bekräftad("20261201100000000"))
        Assert.Equal("Obekräftad", Bekräftad("20261210100000000"))
    End Sub

    <Fact>
    Sub M3_NyRadFyllsOchInfogas()
        Dim g = f.DataGridView1
        g.Focus()
        g.CurrentCell = g(5, g.NewRowIndex)
        g.BeginEdit(True)
        g.EditingControl.Text = "Hej"
        g.NotifyCurrentCellDirty(True)
        g.EndEdit()
        f.Spara.PerformClick()
        Dim id = HämtaVärde("Emailrelay", "SELECT MeddelandeID FROM Programmeddelande WHERE Meddelande = 'Hej'")
        Assert.Equal(17, id.ToString().Length)
        Assert.Equal("Klient1|VCAL 1.0|" & today & "|Obekräftad",
                     HämtaVärde("Emailrelay", "SELECT CONCAT_WS('|', KlientID, Program, Datum, Bekräftad) FROM Programmeddelande WHERE MeddelandeID = ?", id))
    End Sub

    <Fact>
    Sub M4_SparaUtanÄndringOchAvsluta()
        f.Spara.PerformClick()
        Assert.Equal(3, CInt(HämtaVärde("Emailrelay", "SELECT COUNT(*) FROM Programmeddelande")))
        Assert.Equal("Obekräftad", Bekräftad("20261201100000000"))
        f.AvslutaK.PerformClick()
        Assert.False(f.Visible)
    End Sub
End Class
