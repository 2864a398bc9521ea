''' <summary>
''' Shown by frmLicense when a Professional Edition key is entered.
''' </summary>
Public Class frmFlashUpgrade
End Class
