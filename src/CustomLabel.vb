' Plain data holder for a label's integer ID, Descrizione text and Colore string.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports System.Data.SqlClient
Public Class CustomLabel
    Public Property ID As Integer
    Public Property Descrizione As String
    Public Property Colore As String
End Class
