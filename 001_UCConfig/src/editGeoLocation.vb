Public Class editGeoLocation
End Class
