' Adds to the partial calculation logic class a private value type that keeps a string kind and
' two integer identifiers together as one item.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Data.SqlClient
Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "定数"

#End Region

#Region "列挙体"

#End Region

#Region "動的定数"

#End Region

#Region "変数"

#End Region

#Region "型、構造体"
    ''' <summary>
    ''' As a Structure, each assignment copies it, so changing a field on a copy leaves the original
    ''' item unchanged.
    ''' </summary>
    Private Structure KeisanShikiItem
        Public KoumokuKbn As String
        Public KoumokuID As Integer
        Public KoyouKbnID As Integer
    End Structure

#End Region

End Class
