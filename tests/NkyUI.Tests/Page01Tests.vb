Imports System.Reflection
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Jobs of menu page 01 (事前登録処理), as their screens run them.
''' </summary>
Public Class Page01Tests

    Public Sub New()
        MachineFiles.EnsureDateUtilConfig()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        Try
            target.GetType().GetMethod(name, Members).Invoke(target, Nothing)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>
    ''' J07 会社情報登録・訂正: the basic info page opens on a new client's paydays, whose dates are
    ''' not yet set (the month 1 payday is read as a date only where it is one).
    ''' </summary>
    <Fact>
    Public Sub BasicInfoPageOpensOnPaydaysWithoutDates()
        Using entry As FormBase = FormController.Instance.CreateForm("frmNkyBasicInfoEntry")
            Dim data As New NkyBasicInfoResultData()
            data.NkyBasicInfoData.EnforceConstraints = False
            Dim basic As DataTable = data.NkyBasicInfoData.Tables("M_NkyBasicInfo")
            basic.Rows.Add(basic.NewRow())
            data.NkyKyuyoShikyubiData.EnforceConstraints = False
            Dim paydays As DataTable = data.NkyKyuyoShikyubiData.Tables("M_NkyKyuyoShikyubi")
            Dim payday As DataRow = paydays.NewRow()
            payday("ShikyuKbnID") = 0 : payday("Tsuki") = 1 : payday("Kai") = 1
            paydays.Rows.Add(payday)
            entry.GetType().GetField("data", Members).SetValue(entry, data)
            Dim page As New frmNkyBasicInfo() With {.TopLevel = False}
            entry.Controls.Add(page)

            Invoke(page, "SetoptJyuminChoshuKbnEnabled")

            Assert.True(IsDBNull(payday("Shikyubi")))
        End Using
    End Sub

End Class
