' Declares an empty form class with the RadiantCommon namespace imported.
Imports RadiantCommon

Public Class SpectrometerForm
End Class
