''' <summary>
''' Tests the three-choice dialog through ShowDialog. A timer runs the test's action once the
''' dialog's own message loop is running, and the action must close the dialog or ShowDialog never
''' returns. The tests check Result for each button and for an ordinary close, which buttons are
''' shown, and where the dialog is placed.
''' </summary>
Public Class OptionBoxFTest
    ''' <summary>
    ''' Visar dialogen med ShowDialog; åtgärden körs när den syns. Ger Result.
    ''' </summary>
    Function Visa(dialog As OptionBoxF, åtgärd As Action) As OptionBoxF.DialogResultCustom
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The timer is stopped first so the action runs only once, even
                               ' though the timer keeps ticking under the dialog's loop.
                               t.Stop()
                               åtgärd()
                           End Sub
        t.Start()
        dialog.ShowDialog()
        Return dialog.Result
    End Function

    <Fact>
    Sub O1_ResultatFörVarjeKnappOchAnnanStängning()
        Dim knappar = Function(d As OptionBoxF) {d.BTNOption1, d.BTNOption2, d.BTNOption3}
        For Each knapp In {OptionBoxF.DialogResultCustom.Option1, OptionBoxF.DialogResultCustom.Option2, OptionBoxF.DialogResultCustom.Option3}
            Using d As New OptionBoxF
                d.Setup("Välj", "Ett", "Två", "Tre")
                ' knapp is also used as the array index, so this relies on Option1 to Option3
                ' converting to 0, 1 and 2.
                Assert.Equal(knapp, Visa(d, Sub() knappar(d)(knapp).PerformClick()))
            End Using
        Next
        Using d As New OptionBoxF
            d.Setup("Välj", "Ett", "Två", "Tre")
            Assert.Equal(OptionBoxF.DialogResultCustom.None, Visa(d, Sub() d.Close()))
        End Using
    End Sub

    <Fact>
    Sub O1_TredjeKnappenDoldBaraFörNothingOchDialogenCentrerad()
        Using d As New OptionBoxF
            d.Setup("Välj", "Ett", "Två")
            Dim synlig As Boolean = True
            Visa(d, Sub()
                        synlig = d.BTNOption3.Visible
                        Dim yta = Screen.PrimaryScreen.WorkingArea
                        ' The dialog is centred on the primary screen's working area: a working
                        ' height of 1040 and a dialog height of 200 give Top 420.
                        Assert.Equal(CInt(yta.Height / 2 - d.Height / 2), d.Top)
                        Assert.Equal(CInt(yta.Width / 2 - d.Width / 2), d.Left)
                        d.Close()
                    End Sub)
            Assert.False(synlig)
        End Using
        Using d As New OptionBoxF
            ' An empty string still shows the third button, with empty text; only leaving the
            ' argument out hides it.
            d.Setup("Välj", "Ett", "Två", "")
            Dim synlig As Boolean = False
            Visa(d, Sub()
                        synlig = d.BTNOption3.Visible
                        d.Close()
                    End Sub)
            Assert.True(synlig)
            Assert.Equal("", d.BTNOption3.Text)
        End Using
    End Sub
End Class
