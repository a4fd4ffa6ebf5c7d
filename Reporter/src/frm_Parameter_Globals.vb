''' <summary>
''' Holds one ParamID value in a Shared field, common to every caller.
''' </summary>
Public Class frm_Parameter_Globals
    Public Shared _ParamID As Long
End Class
