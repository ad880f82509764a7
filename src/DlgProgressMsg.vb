''' <summary>
''' The progress window frmMain shows while a batch import or export runs.
''' </summary>
Public Class DlgProgressMsg
End Class
