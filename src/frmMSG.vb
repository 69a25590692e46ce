''' <summary>
''' Asks whether the selected history entry is to be deleted: btnDelete returns OK, btnCancel
''' returns Cancel.
''' </summary>
Public Class frmMSG

End Class
