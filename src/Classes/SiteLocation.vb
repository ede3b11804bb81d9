Namespace Passwordstate

    Public Class SiteLocation

        ''' <summary>The site locations with the named columns, or with all of them when no name is given.</summary>
        Public Shared Function QuerySiteLocations(ByVal FieldsToGet As String()) As DataTable
            Dim fields As String() = FieldsToGet.Where(Function(f) Not String.IsNullOrEmpty(f)).ToArray()
            Return Database.Query("SELECT " & If(fields.Length = 0, "*", String.Join(", ", fields)) & " FROM SiteLocations ORDER BY SiteID")
        End Function

    End Class

End Namespace
