' Groups seven data objects into one result. The constructor creates all seven, the properties let
' callers read or swap them, FindDataset picks one by its type name given as a string, and Dispose
' releases all seven. The four paths share the same fields, so an object swapped in through a
' setter is the one FindDataset returns and the one Dispose later disposes.
Imports Jalnorex.Ixvorio.Framework.Data

Public Class NkyKaishaInfoData
    Inherits ResultData
    Implements IDisposable

    Dim nkyBaseicInfo As NkyBasicInfoData
    Dim nkyKoyouKbn As NkyKoyouKbnData
    Dim nkyFreeMidashi As NkyFreeMidashiData
    Dim nkyFreeKoumoku As NkyFreeKoumokuData
    Dim nkyCalender As NkyCalenderData
    Dim nkyKyuyoShikyuDay As NkyKyuyoShikyuDayData
    Dim nkyShoyoShikyuDay As NkyShoyoShikyuDayData


    ''' <summary>
    ''' Creating every member here means the getters and FindDataset return a live object rather
    ''' than Nothing until a setter replaces it.
    ''' </summary>
    Public Sub New()
        nkyBaseicInfo = New NkyBasicInfoData()
        nkyKoyouKbn = New NkyKoyouKbnData()
        nkyFreeMidashi = New NkyFreeMidashiData()
        nkyFreeKoumoku = New NkyFreeKoumokuData()
        nkyCalender = New NkyCalenderData()
        nkyKyuyoShikyuDay = New NkyKyuyoShikyuDayData()
        nkyShoyoShikyuDay = New NkyShoyoShikyuDayData()
    End Sub

    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return Me.nkyBaseicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            ' Only the reference is replaced; the previous object is not disposed, so after a swap
            ' this class's Dispose no longer reaches the earlier instance.
            Me.nkyBaseicInfo = value
        End Set

    End Property

    Public Property NkyKoyouKbnData() As NkyKoyouKbnData
        Get
            Return Me.nkyKoyouKbn
        End Get
        Set(ByVal value As NkyKoyouKbnData)
            Me.nkyKoyouKbn = value
        End Set

    End Property

    Public Property NkyFreeMidashiData() As NkyFreeMidashiData
        Get
            Return Me.nkyFreeMidashi
        End Get
        Set(ByVal value As NkyFreeMidashiData)
            Me.nkyFreeMidashi = value
        End Set

    End Property

    Public Property NkyFreeKoumokuData() As NkyFreeKoumokuData
        Get
            Return Me.nkyFreeKoumoku
        End Get
        Set(ByVal value As NkyFreeKoumokuData)
            Me.nkyFreeKoumoku = value
        End Set

    End Property

    Public Property NkyCalenderData() As NkyCalenderData
        Get
            Return Me.nkyCalender
        End Get
        Set(ByVal value As NkyCalenderData)
            Me.nkyCalender = value
        End Set

    End Property

    Public Property NkyKyuyoShikyuDayData() As NkyKyuyoShikyuDayData
        Get
            Return Me.nkyKyuyoShikyuDay
        End Get
        Set(ByVal value As NkyKyuyoShikyuDayData)
            Me.nkyKyuyoShikyuDay = value
        End Set

    End Property

    Public Property NkyShoyoShikyuDayData() As NkyShoyoShikyuDayData
        Get
            Return Me.nkyShoyoShikyuDay
        End Get
        Set(ByVal value As NkyShoyoShikyuDayData)
            Me.nkyShoyoShikyuDay = value
        End Set

    End Property

    ''' <summary>
    ''' Matches the argument against the seven type names and returns the matching field as a
    ''' DataSet; for example "NkyCalenderData" yields the current calendar object. An id that
    ''' matches no case leaves the Select without a Return, so the function yields Nothing.
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        Select Case TypeDataSetId
            Case "NkyBasicInfoData"
                Return nkyBaseicInfo
            Case "NkyKoyouKbnData"
                Return nkyKoyouKbn
            Case "NkyFreeMidashiData"
                Return nkyFreeMidashi
            Case "NkyFreeKoumokuData"
                Return nkyFreeKoumoku
            Case "NkyCalenderData"
                Return nkyCalender
            Case "NkyKyuyoShikyuDayData"
                Return nkyKyuyoShikyuDay
            Case "NkyShoyoShikyuDayData"
                Return nkyShoyoShikyuDay
        End Select
    End Function

    ''' <summary>
    ''' Each field is disposed directly, in declaration order, so every one must be non-Nothing
    ''' here; if a setter stored Nothing, the call for that field throws and the fields after it are
    ''' not disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.nkyBaseicInfo.Dispose()
        Me.nkyKoyouKbn.Dispose()
        Me.nkyFreeMidashi.Dispose()
        Me.nkyFreeKoumoku.Dispose()
        Me.nkyCalender.Dispose()
        Me.nkyKyuyoShikyuDay.Dispose()
        Me.nkyShoyoShikyuDay.Dispose()
    End Sub
End Class
