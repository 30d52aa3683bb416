''' <summary>
''' The product's name, version and support address, as shown in titles, the status bar and
''' messages.
''' </summary>
Public Class InfoLicenza
    Public Shared ReadOnly Property SoftwareName As String = "iPlanning"
    Public Shared ReadOnly Property Versione As Version = GetType(InfoLicenza).Assembly.GetName().Version
    Public Shared ReadOnly Property EmailSupport As String = "supporto@agenda-vendor.example"
End Class
