''' <summary>
''' Tests the period history form against the PeriodReg and Periodarkiv tables. The constructor
''' seeds two tasks and four archived rows, one before the default start and one after today, then
''' opens the form.
''' </summary>
Public Class PeriodHistorikFTest
    Inherits FormulärTest(Of PeriodHistorikF)

    Sub New()
        KörSql("VCalender", "DELETE FROM PeriodReg")
        KörSql("VCalender", "DELETE FROM Periodarkiv")
        KörSql("VCalender", "INSERT INTO PeriodReg VALUES ('Filterbyte'), ('Brandlarm')")
        KörSql("VCalender", "INSERT INTO Periodarkiv (PeriodID, Datum, Utfört) VALUES " &
               "('Filterbyte','2025-03-01','Filter 2025'), ('Brandlarm','2026-01-15','Larm 2026'), " &
               "('Filterbyte','2010-05-05','Filter 2010'), ('Brandlarm','2099-01-01','Larm 2099')")
        f = Öppna(Of PeriodHistorikF)()
    End Sub

    <Fact>
    Sub P1_UppgifterOchDatumintervall()
        Assert.Equal({"Brandlarm", "Filterbyte", "Alla"}, f.PeriodiskaUppgifternaCB.Items.Cast(Of String))
        Assert.Equal("2011-01-01", f.FromTB.Text)
        Assert.Equal(today, f.TOMTB.Text)
        ' Only rows inside the default range are shown, newest first; the oldest row and the
        ' future row fall outside it.
        Assert.Equal("Larm 2026,Filter 2025", Kolumn(f.DataGridView1, 3))
    End Sub

    <Fact>
    Sub P1_IngenAllaUtanUppgifter()
        KörSql("VCalender", "DELETE FROM PeriodReg")
        f.Dispose()
        f = Öppna(Of PeriodHistorikF)()
        ' With no tasks at all, even the Alla entry is left out.
        Assert.Empty(f.PeriodiskaUppgifternaCB.Items)
    End Sub

    <Fact>
    Sub P2_ValetErsätterRadernaOchLäserDatumen()
        f.PeriodiskaUppgifternaCB.SelectedIndex = 1
        Assert.Equal("Filter 2025", Kolumn(f.DataGridView1, 3))
        f.PeriodiskaUppgifternaCB.SelectedIndex = 2
        Assert.Equal("Larm 2026,Filter 2025", Kolumn(f.DataGridView1, 3))
        f.FromTB.Text = "2000-01-01"
        f.TOMTB.Text = "2025-12-31"
        ' Editing the date boxes does not reload the grid; the next selection reads them, so the
        ' wider range now takes in the oldest filter row.
        f.PeriodiskaUppgifternaCB.SelectedIndex = 1
        Assert.Equal("Filter 2025,Filter 2010", Kolumn(f.DataGridView1, 3))
        f.AvslutaB.PerformClick()
        Assert.False(f.Visible)
    End Sub
End Class
