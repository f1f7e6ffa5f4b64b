' Bundles fifteen typed data sets into one result object, so they can be handed around as a single
' unit. Each set can be reached through its own typed property or by a string id through
' FindDataset. The constructor creates every set up front, so lookups and property reads return a
' live instance from the start. FindDataset, the properties and Dispose all work on the same
' private fields, so a set swapped in through a setter is what later lookups return and what
' Dispose releases. Dispose releases all fifteen sets in field order and is the owner's single
' cleanup call.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data


#Region "DataGroupData"
'************************************************************
' DataSet名称 NkyDataIkoSelectData   
' 処理概要    
' 作成日付    2008/02/09
' 更新履歴     
'************************************************************
Public Class NkyDataIkoSelectData
    Inherits ResultData
    Implements IDisposable

#Region "定数定義"

#Region "フィールド定義"
    ''' <summary>
    ''' Each field holds one set and is the only storage shared by the constructor, FindDataset,
    ''' Dispose and the property named after that set's type.
    ''' </summary>
    Private ESCNAME2Data As NkyDataIkoESCNAME2Data
    Private ESVMASTData As NkyDataIkoESVMASTData
    Private ESSYMAST2Data As NkyDataIkoESSYMAST2Data
    Private ESKYUYO2Data As NkyDataIkoESKYUYO2Data
    Private ESSYOYO2Data As NkyDataIkoESSYOYO2Data
    Private ESYAMASTData As NkyDataIkoESYAMASTData
    Private ESIMASTData As NkyDataIkoESIMASTData
    Private ESKYMAST2Data As NkyDataIkoESKYMAST2Data
    Private ESBMASTData As NkyDataIkoESBMASTData
    Private ESHTBL2Data As NkyDataIkoESHTBL2Data
    Private ESKTITBL2Data As NkyDataIkoESKTITBL2Data
    Private ESSTITBL2Data As NkyDataIkoESSTITBL2Data
    Private ESBKOZAData As NkyDataIkoESBKOZAData
    Private SANTEI2Data As NkyDataIkoSANTEI2Data
    Private ESFREE01Data As NkyDataIkoESFREE01Data
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Fills every field, so no field is Nothing until a setter assigns one; Dispose and callers of
    ''' FindDataset depend on that.
    ''' </summary>
    Public Sub New()
        ESCNAME2Data = New NkyDataIkoESCNAME2Data()
        ESVMASTData = New NkyDataIkoESVMASTData()
        ESSYMAST2Data = New NkyDataIkoESSYMAST2Data()
        ESKYUYO2Data = New NkyDataIkoESKYUYO2Data()
        ESSYOYO2Data = New NkyDataIkoESSYOYO2Data()
        ESYAMASTData = New NkyDataIkoESYAMASTData()
        ESIMASTData = New NkyDataIkoESIMASTData()
        ESKYMAST2Data = New NkyDataIkoESKYMAST2Data()
        ESBMASTData = New NkyDataIkoESBMASTData()
        ESHTBL2Data = New NkyDataIkoESHTBL2Data()
        ESKTITBL2Data = New NkyDataIkoESKTITBL2Data()
        ESSTITBL2Data = New NkyDataIkoESSTITBL2Data()
        ESBKOZAData = New NkyDataIkoESBKOZAData()
        SANTEI2Data = New NkyDataIkoSANTEI2Data()
        ESFREE01Data = New NkyDataIkoESFREE01Data()
    End Sub
#End Region
#End Region

#Region "標準関数"

#Region "データセットの検索"
    ''' <summary>
    ''' Maps an exact type name to the matching field by comparing against the class names written
    ''' as literals, so the id to pass is the same text as the set's type and property name. For
    ''' example, "NkyDataIkoESBKOZAData" returns the same instance as the NkyDataIkoESBKOZAData
    ''' property, so rows added through either are seen through the other. Any other string matches
    ''' no case, and the function then returns Nothing, so callers must check the result before
    ''' using it.
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        Select Case TypeDataSetId
            Case "NkyDataIkoESCNAME2Data"
                Return ESCNAME2Data
            Case "NkyDataIkoESVMASTData"
                Return ESVMASTData
            Case "NkyDataIkoESSYMAST2Data"
                Return ESSYMAST2Data
            Case "NkyDataIkoESKYUYO2Data"
                Return ESKYUYO2Data
            Case "NkyDataIkoESSYOYO2Data"
                Return ESSYOYO2Data
            Case "NkyDataIkoESYAMASTData"
                Return ESYAMASTData
            Case "NkyDataIkoESIMASTData"
                Return ESIMASTData
            Case "NkyDataIkoESKYMAST2Data"
                Return ESKYMAST2Data
            Case "NkyDataIkoESBMASTData"
                Return ESBMASTData
            Case "NkyDataIkoESHTBL2Data"
                Return ESHTBL2Data
            Case "NkyDataIkoESKTITBL2Data"
                Return ESKTITBL2Data
            Case "NkyDataIkoESSTITBL2Data"
                Return ESSTITBL2Data
            Case "NkyDataIkoESBKOZAData"
                Return ESBKOZAData
            Case "NkyDataIkoSANTEI2Data"
                Return SANTEI2Data
            Case "NkyDataIkoESFREE01Data"
                Return ESFREE01Data
        End Select
    End Function
#End Region


#Region "破棄処理"
    ''' <summary>
    ''' Calls Dispose on each set directly with no Nothing check, so every field must still hold an
    ''' instance when this runs; if a setter had stored Nothing, the call for that field would throw
    ''' and the sets after it would not be released. Instances that a setter replaced earlier are no
    ''' longer referenced here and are not disposed by this method.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ESCNAME2Data.Dispose()
        ESVMASTData.Dispose()
        ESSYMAST2Data.Dispose()
        ESKYUYO2Data.Dispose()
        ESSYOYO2Data.Dispose()
        ESYAMASTData.Dispose()
        ESIMASTData.Dispose()
        ESKYMAST2Data.Dispose()
        ESBMASTData.Dispose()
        ESHTBL2Data.Dispose()
        ESKTITBL2Data.Dispose()
        ESSTITBL2Data.Dispose()
        ESBKOZAData.Dispose()
        SANTEI2Data.Dispose()
        ESFREE01Data.Dispose()
    End Sub

#End Region

#End Region

#Region "DataSource"
    ''' <summary>
    ''' Each property in this region reads or replaces its backing field directly. The setter does
    ''' not dispose the instance it replaces, so the caller that swaps in a set keeps responsibility
    ''' for the old one.
    ''' </summary>
    Public Property NkyDataIkoESCNAME2Data() As NkyDataIkoESCNAME2Data
        Get
            Return ESCNAME2Data
        End Get
        Set(ByVal Value As NkyDataIkoESCNAME2Data)
            ESCNAME2Data = Value
        End Set
    End Property

    Public Property NkyDataIkoESVMASTData() As NkyDataIkoESVMASTData
        Get
            Return ESVMASTData
        End Get
        Set(ByVal Value As NkyDataIkoESVMASTData)
            ESVMASTData = Value
        End Set
    End Property

    Public Property NkyDataIkoESSYMAST2Data() As NkyDataIkoESSYMAST2Data
        Get
            Return ESSYMAST2Data
        End Get
        Set(ByVal Value As NkyDataIkoESSYMAST2Data)
            ESSYMAST2Data = Value
        End Set
    End Property

    Public Property NkyDataIkoESKYUYO2Data() As NkyDataIkoESKYUYO2Data
        Get
            Return ESKYUYO2Data
        End Get
        Set(ByVal Value As NkyDataIkoESKYUYO2Data)
            ESKYUYO2Data = Value
        End Set
    End Property

    Public Property NkyDataIkoESSYOYO2Data() As NkyDataIkoESSYOYO2Data
        Get
            Return ESSYOYO2Data
        End Get
        Set(ByVal Value As NkyDataIkoESSYOYO2Data)
            ESSYOYO2Data = Value
        End Set
    End Property

    Public Property NkyDataIkoESYAMASTData() As NkyDataIkoESYAMASTData
        Get
            Return ESYAMASTData
        End Get
        Set(ByVal Value As NkyDataIkoESYAMASTData)
            ESYAMASTData = Value
        End Set
    End Property

    Public Property NkyDataIkoESIMASTData() As NkyDataIkoESIMASTData
        Get
            Return ESIMASTData
        End Get
        Set(ByVal Value As NkyDataIkoESIMASTData)
            ESIMASTData = Value
        End Set
    End Property

    Public Property NkyDataIkoESKYMAST2Data() As NkyDataIkoESKYMAST2Data
        Get
            Return ESKYMAST2Data
        End Get
        Set(ByVal Value As NkyDataIkoESKYMAST2Data)
            ESKYMAST2Data = Value
        End Set
    End Property

    Public Property NkyDataIkoESBMASTData() As NkyDataIkoESBMASTData
        Get
            Return ESBMASTData
        End Get
        Set(ByVal Value As NkyDataIkoESBMASTData)
            ESBMASTData = Value
        End Set
    End Property

    Public Property NkyDataIkoESHTBL2Data() As NkyDataIkoESHTBL2Data
        Get
            Return ESHTBL2Data
        End Get
        Set(ByVal Value As NkyDataIkoESHTBL2Data)
            ESHTBL2Data = Value
        End Set
    End Property

    Public Property NkyDataIkoESKTITBL2Data() As NkyDataIkoESKTITBL2Data
        Get
            Return ESKTITBL2Data
        End Get
        Set(ByVal Value As NkyDataIkoESKTITBL2Data)
            ESKTITBL2Data = Value
        End Set
    End Property

    Public Property NkyDataIkoESSTITBL2Data() As NkyDataIkoESSTITBL2Data
        Get
            Return ESSTITBL2Data
        End Get
        Set(ByVal Value As NkyDataIkoESSTITBL2Data)
            ESSTITBL2Data = Value
        End Set
    End Property

    Public Property NkyDataIkoESBKOZAData() As NkyDataIkoESBKOZAData
        Get
            Return ESBKOZAData
        End Get
        Set(ByVal Value As NkyDataIkoESBKOZAData)
            ESBKOZAData = Value
        End Set
    End Property

    Public Property NkyDataIkoSANTEI2Data() As NkyDataIkoSANTEI2Data
        Get
            Return SANTEI2Data
        End Get
        Set(ByVal Value As NkyDataIkoSANTEI2Data)
            SANTEI2Data = Value
        End Set
    End Property

    ''' <summary>
    ''' As with the other properties, a set stored here is what
    ''' FindDataset("NkyDataIkoESFREE01Data") returns afterward and what Dispose releases.
    ''' </summary>
    Public Property NkyDataIkoESFREE01Data() As NkyDataIkoESFREE01Data
        Get
            Return ESFREE01Data
        End Get
        Set(ByVal Value As NkyDataIkoESFREE01Data)
            ESFREE01Data = Value
        End Set
    End Property

#End Region

End Class
#End Region
