''' <summary>
''' Keeps one shared Long that any code can read or set without an instance.
''' </summary>
Public Class frm_EditQueueDetail_Globals
    Public Shared _RptQueueID As Long
End Class
