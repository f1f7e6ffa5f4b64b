' Gathers seven typed data sets into one result object. A caller reaches each one through its
' typed property, or by passing the type name as a string to FindDataset. All seven are created
' with the object, and the properties hand out or replace the held instance. Dispose ends the life
' of whichever instances the fields hold at that moment.
Imports System
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.1.0")> _
Public Class NkyShoyoInfoEntryResultData
    Inherits ResultData
    ''' <summary>
    ''' Every field is created eagerly, so each getter returns a usable empty set until a setter
    ''' replaces it.
    ''' </summary>
    Private nkyShoyoSonota As New NkyShoyoSonotaData
    Private nkyShoyoLayout As New NkyShoyoLayoutData
    Private nkyShoyoKoumokuZokusei As New NkyShoyoKoumokuZokuseiData
    Private nkyShoyoShikyu As New NkyShoyoShikyuData
    Private nkyShoyoKojo As New NkyShoyoKojoData
    Private nkyKoyouKbn As New NkyKoyouKbnData
    Private nkyShainInfo As New NkyShainInfoData

    Public Property NkyShoyoSonotaData() As NkyShoyoSonotaData
        Get
            Return nkyShoyoSonota

        End Get

        Set(ByVal value As NkyShoyoSonotaData)
            ' Replacing a set does not dispose the old one; the new instance becomes the one
            ' FindDataset returns and the one Dispose later disposes.
            nkyShoyoSonota = value
        End Set
    End Property

    Public Property NkyShoyoLayoutData() As NkyShoyoLayoutData
        Get
            Return nkyShoyoLayout
        End Get
        Set(ByVal value As NkyShoyoLayoutData)
            nkyShoyoLayout = value
        End Set
    End Property
    Public Property NkyShoyoKoumokuZokuseiData() As NkyShoyoKoumokuZokuseiData
        Get
            Return nkyShoyoKoumokuZokusei
        End Get
        Set(ByVal value As NkyShoyoKoumokuZokuseiData)
            nkyShoyoKoumokuZokusei = value
        End Set
    End Property

    Public Property NkyShoyoShikyuData() As NkyShoyoShikyuData
        Get
            Return nkyShoyoShikyu
        End Get
        Set(ByVal value As NkyShoyoShikyuData)
            nkyShoyoShikyu = value
        End Set
    End Property
    Public Property NkyShoyoKojoData() As NkyShoyoKojoData
        Get
            Return nkyShoyoKojo
        End Get
        Set(ByVal value As NkyShoyoKojoData)
            nkyShoyoKojo = value
        End Set
    End Property

    Public Property NkyKoyouKbnData() As NkyKoyouKbnData
        Get
            Return nkyKoyouKbn
        End Get
        Set(ByVal value As NkyKoyouKbnData)
            nkyKoyouKbn = value
        End Set
    End Property

    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            Return nkyShainInfo
        End Get
        Set(ByVal value As NkyShainInfoData)
            nkyShainInfo = value
        End Set
    End Property


    ''' <summary>
    ''' 対象のデータセットを返す
    ''' </summary>
    ''' <param name="TypeDataSetId">対象のデータセットを表す文字列</param>
    ''' <returns>対象のデータセット</returns>
    Public Overloads Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' The key must equal one of the seven Case labels, each the name of the returned type;
        ' "NkyShoyoKojoData", for example, yields the instance behind the NkyShoyoKojoData
        ' property, and any other string gives Nothing, so callers must check the result.
        Select Case TypeDataSetId
            Case "NkyShoyoLayoutData"
                Return nkyShoyoLayout

            Case "NkyShoyoSonotaData"
                Return nkyShoyoSonota

            Case "NkyShoyoKoumokuZokuseiData"
                Return nkyShoyoKoumokuZokusei

            Case "NkyShoyoKojoData"
                Return nkyShoyoKojo

            Case "NkyShoyoShikyuData"
                Return nkyShoyoShikyu

            Case "NkyKoyouKbnData"
                Return nkyKoyouKbn

            Case "NkyShainInfoData"
                Return nkyShainInfo

            Case Else
                Return Nothing

        End Select

    End Function

    ''' <summary>
    ''' リソース解放
    ''' </summary>
    Public Sub Dispose()
        ' Disposes the instances held now, including ones swapped in through setters; each
        ' property must hold an object at this point, since a field set to Nothing would make its
        ' call fail.
        nkyShoyoSonota.Dispose()
        nkyShoyoLayout.Dispose()
        nkyShoyoKoumokuZokusei.Dispose()
        nkyShoyoKojo.Dispose()
        nkyShoyoShikyu.Dispose()
        nkyKoyouKbn.Dispose()
        nkyShainInfo.Dispose()
    End Sub

End Class
