Imports System.Threading

Module SingleInstanceGuard
    ''' <summary>
    ''' The module field keeps the assigned mutex referenced for the whole process lifetime.
    ''' </summary>
    Public AppMutex As Mutex

    ''' <summary>
    ''' Startar VCAL: en andra instans öppnar inget formulär. Argumentet namnger formuläret,
    ''' utan argument TekniskUtrustningF.
    ''' </summary>
    Public Sub Main(ByVal args As String())
        Dim nyInstans As Boolean
        AppMutex = New Mutex(True, "VCAL.SingleInstance", nyInstans)
        If Not nyInstans Then
            Exit Sub
        End If
        LäsInställningar()
        Dim formnamn As String = If(args.Length > 0, args(0), "TekniskUtrustningF")
        Application.EnableVisualStyles()
        Application.Run(CType(Activator.CreateInstance(Type.GetType("VCAL." & formnamn)), Form))
    End Sub
End Module
