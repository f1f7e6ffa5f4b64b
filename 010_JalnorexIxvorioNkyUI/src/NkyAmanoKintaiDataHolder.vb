Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Data holder of the Amano attendance import and of the cloud payslip screens: the menu buttons
''' open them with it, and frmNkyAmanoKintai hands its layout data, employment category and
''' itself to the default-setting and copy dialogs through it.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyAmanoKintaiDataHolder
    Inherits DataHolder

    ''' <summary>Attendance import layout that the dialog reads and, on OK, hands back.</summary>
    Public Property AmanoKintaiData As NkyKyuyoAmanoKintaiResultData

    ''' <summary>The import screen that opened the dialog (its UserContext is used).</summary>
    Public Property ParentForm As frmNkyAmanoKintai

    ''' <summary>Employment category (KoyouKbnID) the dialog works on.</summary>
    Public Property KoyouKbnID As Integer

End Class
