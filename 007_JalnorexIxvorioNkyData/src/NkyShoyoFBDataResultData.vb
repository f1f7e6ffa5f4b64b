' Holds the datasets for one result as a ResultData subclass. Four typed datasets and one general
' DataSet are created empty with the instance, so their getters return Nothing only if a caller
' assigns Nothing. ShikinIdogGyoshaData has no initializer and stays Nothing until set. Callers
' use the properties directly, or look up a typed member by its type name through FindDataset.
' Dispose then releases all held datasets.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class NkyShoyoFBDataResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

#Region "Member"
    Dim nkyShoyoMeisai As NkyShoyoMeisaiData = New NkyShoyoMeisaiData
    Dim nkyShoyoShikyubi As NkyShoyoShikyubiData = New NkyShoyoShikyubiData
    Dim nkyFurikomiBank As NkyFurikomiBankData = New NkyFurikomiBankData
    Dim nkyOutputStyle As NkyOutputStyleData = New NkyOutputStyleData
    'Add Start 2010/Jun/23 自システムではなく、アウトソース会社からの情報取得
    Dim shoyoFBData As DataSet = New DataSet
    'Add End 2010/Jun/23 自システムではなく、アウトソース会社からの情報取得
#End Region

#Region "property"

    ''' <summary>
    ''' A setter replaces the field without disposing the dataset it held before, so that earlier
    ''' instance stays with whoever obtained it.
    ''' </summary>
    Public Property NkyShoyoMeisaiData() As NkyShoyoMeisaiData
        Get
            Return nkyShoyoMeisai
        End Get
        Set(ByVal Value As NkyShoyoMeisaiData)
            nkyShoyoMeisai = Value
        End Set
    End Property

    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return nkyShoyoShikyubi
        End Get
        Set(ByVal Value As NkyShoyoShikyubiData)
            nkyShoyoShikyubi = Value
        End Set
    End Property

    Public Property NkyFurikomiBankData() As NkyFurikomiBankData
        Get
            Return nkyFurikomiBank
        End Get
        Set(ByVal Value As NkyFurikomiBankData)
            nkyFurikomiBank = Value
        End Set
    End Property

    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            Return nkyOutputStyle
        End Get
        Set(ByVal Value As NkyOutputStyleData)
            nkyOutputStyle = Value
        End Set
    End Property

    'Add Start 2010/Jun/23 自システムではなく、アウトソース会社からの情報取得
    Public Property NkyShoyoFBData() As DataSet
        Get
            Return shoyoFBData
        End Get
        Set(ByVal value As DataSet)
            shoyoFBData = value
        End Set
    End Property
    'Add End 2010/Jun/23 自システムではなく、アウトソース会社からの情報取得

    Private _ShikinIdogGyoshaData As DataSet
    Public Property ShikinIdogGyoshaData() As DataSet
        Get
            Return _ShikinIdogGyoshaData
        End Get
        Set(ByVal value As DataSet)
            _ShikinIdogGyoshaData = value
        End Set
    End Property

#End Region

#Region "method"

    ''' <summary>
    ''' Maps a type name to the current typed member, including one assigned through a setter; for
    ''' example, "NkyFurikomiBankData" yields nkyFurikomiBank. Any other id, including the names of
    ''' the two plain DataSet properties, returns Nothing.
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        Select Case TypeDataSetId
            Case "NkyShoyoMeisaiData"
                Return nkyShoyoMeisai
            Case "NkyShoyoShikyubiData"
                Return nkyShoyoShikyubi
            Case "NkyFurikomiBankData"
                Return nkyFurikomiBank
            Case "NkyOutputStyleData"
                Return nkyOutputStyle
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' The four typed members and shoyoFBData are disposed without a check, so none of them may
    ''' have been set to Nothing. Only ShikinIdogGyoshaData is null-checked, because it starts
    ''' unassigned.
    ''' </summary>
    Public Sub Dispose()
        nkyOutputStyle.Dispose()
        nkyShoyoMeisai.Dispose()
        nkyShoyoShikyubi.Dispose()
        nkyFurikomiBank.Dispose()
        shoyoFBData.Dispose()
        If ShikinIdogGyoshaData IsNot Nothing Then
            ShikinIdogGyoshaData.Dispose()
        End If
    End Sub

#End Region

End Class
