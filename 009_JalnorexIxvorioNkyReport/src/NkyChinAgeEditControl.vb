' Routes report output to one of two edit classes by the record's starting applicability date,
' passing on this control's user context.
Imports Jalnorex.Ixvorio.Framework.Report.Engine

Public Class NkyChinAgeEditControl
    Inherits EditBase

    Public Overrides Sub OutputEdit(report As EngineBase, info As OutputInfoItem)
        Dim customize = CType(info.Customize, Nky.Data.NkyShotokuKakudaiOutputResultData)


        ' Inclusive boundary: a date of exactly 2022-04-01 takes the NkyChinAgeEdit path; any
        ' earlier date falls to NkyShotokuKakudaiEdit.
        If customize.FromTekiyoNendo >= New Date(2022, 4, 1) Then
            Dim edit = New NkyChinAgeEdit
            edit.UserContext = MyBase.UserContext
            edit.OutputEdit(report, info)
        Else
            Dim edit = New NkyShotokuKakudaiEdit
            edit.UserContext = MyBase.UserContext
            edit.OutputEdit(report, info)
        End If
    End Sub

End Class
