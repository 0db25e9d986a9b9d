''' <summary>
''' Converts between .NET Date and MySqlDateTime, copying fields from year down to whole seconds, so
''' sub-second parts are not carried into the MySQL value.
''' </summary>
Module DateConverter
    Public Function ConvertToMySqlDate(ByVal RealDate As Date) As MySql.Data.Types.MySqlDateTime
        Dim MySqlDate As New MySql.Data.Types.MySqlDateTime
        With MySqlDate
            .Year = RealDate.Year
            .Month = RealDate.Month
            .Day = RealDate.Day
            .Hour = RealDate.Hour
            .Minute = RealDate.Minute
            .Second = RealDate.Second
        End With
        Return MySqlDate
    End Function
    ''' <summary>
    ''' MySqlDate is untyped, so GetDateTime is resolved late-bound at run time.
    ''' </summary>
    Public Function ConvertToRealDate(ByVal MySqlDate) As Date
        Dim RealDate As Date = MySqlDate.GetDateTime
        Return RealDate
    End Function
End Module
