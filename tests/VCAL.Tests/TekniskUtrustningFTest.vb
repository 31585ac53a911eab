Imports System.IO

Public Class TekniskUtrustningFTest
    Inherits FormulärTest(Of TekniskUtrustningF)

    ''' <summary>
    ''' Each test starts from four equipment rows; the row with type X and UtrID 300 shares its
    ''' Lokal with 100 but is expected in no listing.
    ''' </summary>
    Sub New()
        KörSql("VCalender", "DELETE FROM TekniskUtrustning")
        KörSql("VCalender", "INSERT INTO TekniskUtrustning (UtrID, UtrustningsTyp, UtrBenämning, UtrInfo, Lokal) VALUES " &
               "('100','Enkel','Pump','Tryck','B201'), ('105','KomplettInfo','Fläkt','Stor','B2-Lager'), " &
               "('200','Enkel','Kyl','','C301'), ('300','X','Kort','','B201')")
        f = Öppna(Of TekniskUtrustningF)()
    End Sub

    Sub Sök(ruta As TextBox, text As String)
        ruta.Text = text
        ' The text is set first and KeyUp with Enter is raised after it, as when the user presses
        ' Enter in the search box.
        Händelse(ruta, "OnKeyUp", New KeyEventArgs(Keys.Enter))
    End Sub

    Sub KlickaRad(rad As Integer)
        f.DataGridView1.CurrentCell = f.DataGridView1(0, rad)
        ' Setting CurrentCell does not raise CellClick, so the click is raised separately to fill
        ' the fields.
        Händelse(f.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(0, rad))
    End Sub

    <Fact>
    Sub T1_ListarLängreTyperEfterUtrIDOchFärgar()
        ' Rows are ordered by UtrID, and the type-X row is not listed. Enkel rows get a
        ' saddle-brown background with bold white text; KomplettInfo rows get light grey.
        Assert.Equal("100,105,200", Kolumn(f.DataGridView1, 0))
        With f.DataGridView1.Rows(0).DefaultCellStyle
            Assert.Equal(Color.SaddleBrown, .BackColor)
            Assert.Equal(Color.White, .ForeColor)
            Assert.True(.Font.Bold)
        End With
        Assert.Equal(Color.LightGray, f.DataGridView1.Rows(1).DefaultCellStyle.BackColor)
        Assert.Equal("KlientID:Klient1", f.KlientIdl.Text)
    End Sub

    <Fact>
    Sub T2_GruppfiltretLaddarOmOchFärgar()
        ' Index 2 of the type filter keeps only KomplettInfo rows and index 1 only Enkel rows;
        ' each change reloads the grid and reapplies the colours.
        f.UtrustningTypCB.SelectedIndex = 2
        Assert.Equal("105", Kolumn(f.DataGridView1, 0))
        Assert.Equal(Color.LightGray, f.DataGridView1.Rows(0).DefaultCellStyle.BackColor)
        f.UtrustningTypCB.SelectedIndex = 1
        Assert.Equal("100,200", Kolumn(f.DataGridView1, 0))
        Assert.Equal(Color.SaddleBrown, f.DataGridView1.Rows(1).DefaultCellStyle.BackColor)
    End Sub

    <Fact>
    Sub T3_PrefixsökningarMedGruppfilter()
        f.LokalRB.Checked = True
        Sök(f.SokLokalTB, "B2")
        ' A prefix search on Lokal: B2 matches B201 and B2-Lager but not C301.
        Assert.Equal("100,105", Kolumn(f.DataGridView1, 0))
        f.UtrustningTypCB.SelectedIndex = 1
        ' The chosen type filter also applies to the search, leaving only the Enkel row.
        Assert.Equal("100", Kolumn(f.DataGridView1, 0))

        f.UtrustningIDRB.Checked = True
        Sök(f.SokUtrIDTB, "2")
        ' With the Enkel filter still set, the UtrID prefix 2 finds only 200.
        Assert.Equal("200", Kolumn(f.DataGridView1, 0))
        f.UtrustningTypCB.SelectedIndex = 0
        Sök(f.SokUtrIDTB, "10")
        Assert.Equal("100,105", Kolumn(f.DataGridView1, 0))

        f.SamtligaRB.Checked = True
        Sök(f.SokUtrIDTB, "10")
        ' With SamtligaRB checked, the search text is ignored and every listed row comes back.
        Assert.Equal("100,105,200", Kolumn(f.DataGridView1, 0))
    End Sub

    <Fact>
    Sub T4_T5_RadFyllerFältenOchNyTömmerDem()
        KlickaRad(1)
        Assert.Equal("105", f.UtrIDTB.Text)
        Assert.Equal("Fläkt", f.UtrBenämningTB.Text)
        Assert.Equal("Stor", f.UtrInfoTB.Text)
        Assert.Equal("B2-Lager", f.LokalTB.Text)
        ' A KomplettInfo row shows the document box, while an Enkel row hides UtrInfoTB and shows
        ' StatusTB instead.
        Assert.True(f.InfoDokumentATB.Visible)

        KlickaRad(0)
        Assert.Equal("Enkel", f.UtrustningstypCB.Text)
        Assert.False(f.UtrInfoTB.Visible)
        Assert.True(f.StatusTB.Visible)

        f.NyB.PerformClick()
        Assert.Equal("", f.UtrIDTB.Text & f.UtrBenämningTB.Text & f.LokalTB.Text & f.UtrustningstypCB.Text)
    End Sub

    <Fact>
    Sub T6_SparaErsätterRadenMedSammaUtrIDOchLäggerTillNy()
        KlickaRad(0)
        f.UtrBenämningTB.Text = "Ny pump"
        f.SparaB.PerformClick()
        ' Saving an existing UtrID replaces its row instead of adding one, and fields that were
        ' not edited, such as Lokal, keep their values.
        Assert.Equal(1, CInt(HämtaVärde("VCalender", "SELECT COUNT(*) FROM TekniskUtrustning WHERE UtrID = '100'")))
        Assert.Equal("Ny pump", HämtaVärde("VCalender", "SELECT UtrBenämning FROM TekniskUtrustning WHERE UtrID = '100'"))
        Assert.Equal("B201", HämtaVärde("VCalender", "SELECT Lokal FROM TekniskUtrustning WHERE UtrID = '100'"))

        f.NyB.PerformClick()
        f.UtrIDTB.Text = "400"
        f.UtrustningstypCB.Text = "KomplettInfo"
        f.SparaB.PerformClick()
        ' The new UtrID 400 comes last because the list is ordered by UtrID.
        Assert.Equal("100,105,200,400", Kolumn(f.DataGridView1, 0))
        Assert.Equal("Ny pump", f.DataGridView1(2, 0).Value)

        ' Ett insättningsfel (texten är för lång för kolumnen) lämnar den gamla raden kvar.
        KlickaRad(1)
        f.AnskaffningsårTB.Text = "Köpt begagnad, året okänt"
        Assert.Throws(Of OdbcException)(Sub() f.SparaB.PerformClick())
        Assert.Equal("Fläkt", HämtaVärde("VCalender", "SELECT UtrBenämning FROM TekniskUtrustning WHERE UtrID = '105'"))
    End Sub

    <Fact>
    Sub T7_RaderaFrågarFörst()
        KlickaRad(2)
        ' Meddelanden gives the same answer to every box, so No answers both the question and the
        ' result box; the row stays in the grid.
        Assert.Equal("Ska posten raderas?" & vbLf & "Ej raderad" & vbLf, Meddelanden(Sub() f.RaderaB.PerformClick(), DialogResult.No))
        Assert.Equal("100,105,200", Kolumn(f.DataGridView1, 0))

        Assert.Equal("Ska posten raderas?" & vbLf & "Raderad" & vbLf, Meddelanden(Sub() f.RaderaB.PerformClick(), DialogResult.Yes))
        Assert.Equal("100,105", Kolumn(f.DataGridView1, 0))
        ' Yes removes the row from the grid and from the table.
        Assert.Equal(0, CInt(HämtaVärde("VCalender", "SELECT COUNT(*) FROM TekniskUtrustning WHERE UtrID = '200'")))
    End Sub

    <Fact>
    Sub T8_HämtaDokumentIRotmappen()
        ' gettimestamp makes the folder name unique for each run; the current directory is put
        ' back in Finally.
        Dim mapp = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "vcal" & gettimestamp())).FullName
        Dim förra = Environment.CurrentDirectory
        Environment.CurrentDirectory = mapp
        Try
            f.InfoDokumentATB.Text = "pump.pdf"
            ' A missing file is reported with its full path under the fixed document folder.
            Assert.Equal("Filen finns inte: F:/V2012TekUdoc/pump.pdf" & vbLf, Meddelanden(Sub() f.HamtaDocAB.PerformClick()))
            Directory.CreateDirectory("F:/V2012TekUdoc")
            File.WriteAllText("F:/V2012TekUdoc/bild.png", "")
            f.InfoDokumentDTB.Text = "bild.png"
            Assert.DoesNotContain("Filen finns inte", Meddelanden(Sub() f.HamtaDocDB.PerformClick()))
        Finally
            Environment.CurrentDirectory = förra
        End Try
    End Sub

    <Fact>
    Sub T9_RubrikenFärgarOmOchAvslutaStänger()
        f.DataGridView1.Rows(0).DefaultCellStyle.BackColor = Color.Red
        f.Huvud.PerformClick()
        ' Clicking the header reapplies the type colours over the manual change.
        Assert.Equal(Color.SaddleBrown, f.DataGridView1.Rows(0).DefaultCellStyle.BackColor)
        f.AvslutaB.PerformClick()
        Assert.False(f.Visible)
    End Sub
End Class
