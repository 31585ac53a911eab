Imports System.Threading

Module SingleInstanceGuard
    ''' <summary>
    ''' The module field keeps the assigned mutex referenced for the whole process lifetime.
    ''' </summary>
    Public AppMutex As Mutex
End Module
