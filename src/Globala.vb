Imports System.Configuration

''' <summary>
''' De gemensamma värden som alla formulär läser. Sub Main fyller dem från inställningarna.
''' </summary>
Module Globala
    Public vernr As String
    Public Prognamn As String
    Public KlientID As String
    Public Firmanamn As String
    Public odbcsourcer As String
    Public databasnamn As String
    Public CalenderDataBasnamn As String
    Public odbclosen As String
    Public timestamp As String
    ' Dagens datum som text, yyyy-MM-dd.
    Public today As String

    ''' <summary>
    ''' Läser värdena ur appSettings och sätter today till startdagen.
    ''' </summary>
    Public Sub LäsInställningar()
        With ConfigurationManager.AppSettings
            vernr = .Item("vernr")
            Prognamn = .Item("Prognamn")
            KlientID = .Item("KlientID")
            Firmanamn = .Item("Firmanamn")
            odbcsourcer = .Item("odbcsourcer")
            databasnamn = .Item("databasnamn")
            CalenderDataBasnamn = .Item("CalenderDataBasnamn")
            odbclosen = .Item("odbclosen")
        End With
        today = Date.Today.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' En tidsstämpel som text, till millisekund, som nyckel för nya rader.
    ''' </summary>
    Public Function gettimestamp() As String
        Return Date.Now.ToString("yyyyMMddHHmmssfff")
    End Function

    ''' <summary>
    ''' Värdet som text; DBNull och Nothing ger en tom sträng.
    ''' </summary>
    Public Function nullhantering(ByVal värde As Object, ByVal typ As String) As String
        If värde Is Nothing OrElse IsDBNull(värde) Then
            Return ""
        End If
        Return värde.ToString()
    End Function
End Module
