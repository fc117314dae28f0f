''' <summary>
''' The add-in's form region. The add-in declares no region to Outlook, so nothing creates or shows
''' one; WindowFormRegionCollection looks it up by type.
''' </summary>
Public Class FormRegion1
    Implements Microsoft.Office.Tools.Outlook.IFormRegion
End Class
