''' <summary>
''' The answer of AccessController.HasPermission.
''' </summary>
Partial Public Class PermissionResultData

    ''' <summary>True when the user may use the subsystem.</summary>
    Public Property Valid As Boolean

End Class
