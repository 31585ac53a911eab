Imports System.Threading

Public Class StartTest
    <Fact>
    Sub S1_StartarNamngivetFormulärEnGång()
        Dim öppnat As String = ""
        ' Main blocks while its form runs, so a timer closes every open form and records its type
        ' name.
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               ' ToArray takes a copy first, because closing a form changes
                               ' OpenForms while it is being enumerated.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   öppnat &= f.GetType().Name
                                   f.Close()
                               Next
                           End Sub
        t.Start()
        ' Cleared so that the check below shows Main itself read the settings.
        today = Nothing
        SingleInstanceGuard.Main({"PeriodHistorikF"})
        Assert.Equal("PeriodHistorikF", öppnat)
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd"), today)
        Assert.Equal("VadminODBC", odbcsourcer)

        ' Mutexen hålls kvar: en andra start öppnar inget formulär.
        öppnat = ""
        SingleInstanceGuard.Main({"OptionBoxF"})
        t.Stop()
        Assert.Equal("", öppnat)
        Assert.NotNull(AppMutex)
    End Sub
End Class
