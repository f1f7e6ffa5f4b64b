' Defines four ResultData subclasses that carry data between processing steps, as
' DataSet-compatible containers or as plain values. Three of them create a fixed set of containers
' when the object is built and expose each one through a read-write property. They can also return
' a container by a string id through FindDataset, and they release every container they hold in
' Dispose. The fourth, NkyRodoHokenOutputCustomInfo, holds only strings, one decimal and integer
' counts, so it has neither lookup nor disposal. Callers fill or replace containers through the
' properties and read them by property or by id. Dispose is the last call expected on each object,
' because it releases whatever the object holds at that moment.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data

'------------------------------------------------------------------------------------------------
'クラス概要：労働保険料試算(入力)出力情報
'作成日：2009.11.30
'------------------------------------------------------------------------------------------------
<ClassVersionAttribute("10.2.0")> _
Public Class NkyRodoHokenInputResultData

    Inherits ResultData

#Region "メンバー"

    '健康保険データ
    Private nkyHoken As New NkyHokenData

    '年金料率データ
    Private nkyRyoritsu As New NkyRyoritsuData

    'Common顧問先情報データ
    Private cmmKomonsakiInfo As New CmmKomonsakiInfoData

    '賞与支給予定月データ
    Private nkyShoyoShikyubi As New NkyShoyoShikyubiData

    '賞与支給予定月データ
    Private ZenNenShoyoShikyubi As New NkyShoyoShikyubiData

    'Data
    Private zenNenRozaKyuyoData As New DataSet
    ''' <summary>
    ''' These are eight untyped DataSets, named by the pattern zenNen/kotox, Roza/Koyou and
    ''' Kyuyo/Shoyo. Each starts empty, is exposed through a matching PrintData property and is
    ''' disposed in Dispose. FindDataset has no id for any of them, so callers reach them only
    ''' through those properties.
    ''' </summary>
    Private zenNenRozaShoyoData As New DataSet
    Private kotoxRozaKyuyoData As New DataSet
    Private kotoxRozaShoyoData As New DataSet
    Private zenNenKoyouKyuyoData As New DataSet
    Private zenNenKoyouShoyoData As New DataSet
    Private kotoxKoyouKyuyoData As New DataSet
    Private kotoxKoyouShoyoData As New DataSet


#End Region

#Region "宣言"

    ''' <summary>
    ''' Both typed containers are created empty along with the object, so their getters return a
    ''' usable instance until a setter replaces it. Both can be looked up through FindDataset and
    ''' are disposed in Dispose.
    ''' </summary>
    Private m_BasicInfoData As New NkyBasicInfoData
    Private m_KyuyoShikyubiData As New NkyKyuyoShikyubiData
    ''' <summary>
    ''' 保存用データ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NkyRodoHokenSanteiData As New NkyRodoHokenSanteiData

    '-------------------------------------------------------------------------------------------------------
    'プロパティ：NkyRodoHokenSanteiData
    Public Property NkyRodoHokenSanteiData() As NkyRodoHokenSanteiData
        Get
            ' Returns the held object itself, not a copy. Rows a caller adds through this
            ' reference are therefore seen by FindDataset("NkyRodoHokenSanteiData") and are
            ' released later by Dispose.
            Return Me.m_NkyRodoHokenSanteiData
        End Get
        Set(ByVal Value As NkyRodoHokenSanteiData)
            ' The assigned object becomes the one Dispose releases. Dispose calls every member
            ' without a null check, so assigning Nothing here, or through any other setter in this
            ' class, makes Dispose throw NullReferenceException.
            Me.m_NkyRodoHokenSanteiData = Value
        End Set
    End Property
    'プロパティ：NkyHokenData
    Public Property NkyHokenData() As NkyHokenData
        Get
            Return Me.nkyHoken
        End Get
        Set(ByVal Value As NkyHokenData)
            Me.nkyHoken = Value
        End Set
    End Property

    '-------------------------------------------------------------------------------------------------------
    'プロパティ：NkyRyoritsuData
    Public Property NkyRyoritsuData() As NkyRyoritsuData
        Get
            Return Me.nkyRyoritsu
        End Get
        Set(ByVal Value As NkyRyoritsuData)
            Me.nkyRyoritsu = Value
        End Set
    End Property

    '-------------------------------------------------------------------------------------------------------
    'プロパティ：CmmKomonsakiInfoData
    Public Property CmmKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            Return Me.cmmKomonsakiInfo
        End Get
        Set(ByVal Value As CmmKomonsakiInfoData)
            Me.cmmKomonsakiInfo = Value
        End Set
    End Property

    '-------------------------------------------------------------------------------------------------------
    'プロパティ：NkyShoyoShikyubiData
    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return Me.nkyShoyoShikyubi
        End Get
        Set(ByVal Value As NkyShoyoShikyubiData)
            Me.nkyShoyoShikyubi = Value
        End Set
    End Property

    '-------------------------------------------------------------------------------------------------------
    'プロパティ：ZenNenNkyShoyoShikyubiData
    Public Property ZenNenNkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return Me.ZenNenShoyoShikyubi
        End Get
        Set(ByVal Value As NkyShoyoShikyubiData)
            ' ZenNenShoyoShikyubi is a second, separate instance of the same type as
            ' nkyShoyoShikyubi. The two properties therefore hold different containers, and each
            ' is disposed on its own.
            Me.ZenNenShoyoShikyubi = Value
        End Set
    End Property

    ''' <summary>
    ''' The print DataSet properties follow the same pattern as the typed ones. The setter swaps the
    ''' reference, and whatever is held when Dispose runs is the object that gets disposed.
    ''' </summary>
    Public Property ZenNenRozaKyuyoPrintData() As DataSet
        Get
            Return Me.zenNenRozaKyuyoData
        End Get
        Set(ByVal Value As DataSet)
            Me.zenNenRozaKyuyoData = Value
        End Set
    End Property

    Public Property ZenNenRozaShoyoPrintData() As DataSet
        Get
            Return Me.zenNenRozaShoyoData
        End Get
        Set(ByVal Value As DataSet)
            Me.zenNenRozaShoyoData = Value
        End Set
    End Property

    Public Property KotoxRozaKyuyoPrintData() As DataSet
        Get
            Return Me.kotoxRozaKyuyoData
        End Get
        Set(ByVal Value As DataSet)
            Me.kotoxRozaKyuyoData = Value
        End Set
    End Property

    Public Property KotoxRozaShoyoPrintData() As DataSet
        Get
            Return Me.kotoxRozaShoyoData
        End Get
        Set(ByVal Value As DataSet)
            Me.kotoxRozaShoyoData = Value
        End Set
    End Property

    Public Property ZenNenKoyouKyuyoPrintData() As DataSet
        Get
            Return Me.zenNenKoyouKyuyoData
        End Get
        Set(ByVal Value As DataSet)
            Me.zenNenKoyouKyuyoData = Value
        End Set
    End Property

    Public Property ZenNenKoyouShoyoPrintData() As DataSet
        Get
            Return Me.zenNenKoyouShoyoData
        End Get
        Set(ByVal Value As DataSet)
            Me.zenNenKoyouShoyoData = Value
        End Set
    End Property

    Public Property KotoxKoyouKyuyoPrintData() As DataSet
        Get
            Return Me.kotoxKoyouKyuyoData
        End Get
        Set(ByVal Value As DataSet)
            Me.kotoxKoyouKyuyoData = Value
        End Set
    End Property

    Public Property KotoxKoyouShoyoPrintData() As DataSet
        Get
            Return Me.kotoxKoyouShoyoData
        End Get
        Set(ByVal Value As DataSet)
            Me.kotoxKoyouShoyoData = Value
        End Set
    End Property


    Public Property BasicInfoData() As NkyBasicInfoData
        Get
            Return Me.m_BasicInfoData
        End Get
        Set(ByVal Value As NkyBasicInfoData)
            Me.m_BasicInfoData = Value
        End Set
    End Property

    Public Property KyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return Me.m_KyuyoShikyubiData
        End Get
        Set(ByVal Value As NkyKyuyoShikyubiData)
            Me.m_KyuyoShikyubiData = Value
        End Set
    End Property
#End Region

#Region "メソッド"

    '-------------------------------------------------------------------------------------------------------
    'メソッド：FindDataset
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Maps an id, spelled as the container's type name, to the field that holds that
        ' container. For example, FindDataset("NkyRyoritsuData") returns the same object as the
        ' NkyRyoritsuData property. Any other id, including Nothing or an empty string, matches no
        ' literal and falls to Case Else, which returns Nothing, so callers must test the result
        ' before using it.
        Select Case TypeDataSetId
            Case "NkyHokenData" : Return Me.nkyHoken
            Case "NkyRyoritsuData" : Return Me.nkyRyoritsu
            Case "CmmKomonsakiInfoData" : Return Me.cmmKomonsakiInfo
            Case "NkyShoyoShikyubiData" : Return Me.nkyShoyoShikyubi
            Case "NkyShoyoShikyubiData" : Return Me.ZenNenShoyoShikyubi

            Case "NkyBasicInfoData" : Return Me.m_BasicInfoData

            ' Among the three lookup classes in this file, only this one accepts
            ' "NkyKyuyoShikyubiData".
            Case "NkyKyuyoShikyubiData" : Return Me.m_KyuyoShikyubiData
            Case "NkyRodoHokenSanteiData"
                Return Me.m_NkyRodoHokenSanteiData
            Case Else : Return Nothing
        End Select

    End Function

    '-------------------------------------------------------------------------------------------------------
    'メソッド：Dispose
    Public Sub Dispose()

        ' Disposes every container held at call time, in declaration order. Each call is
        ' unguarded, so a member set to Nothing stops the sequence with a NullReferenceException
        ' and leaves every later member undisposed.
        Me.nkyHoken.Dispose()
        Me.nkyRyoritsu.Dispose()
        Me.cmmKomonsakiInfo.Dispose()
        Me.nkyShoyoShikyubi.Dispose()
        Me.ZenNenShoyoShikyubi.Dispose()

        ' The print DataSets are disposed here even though FindDataset never returns them. A
        ' caller that kept one from a PrintData getter is left holding a disposed object after
        ' this runs.
        Me.zenNenRozaKyuyoData.Dispose()
        Me.zenNenRozaShoyoData.Dispose()

        Me.kotoxRozaKyuyoData.Dispose()
        Me.kotoxRozaShoyoData.Dispose()

        Me.zenNenKoyouKyuyoData.Dispose()
        Me.zenNenKoyouShoyoData.Dispose()

        Me.kotoxKoyouKyuyoData.Dispose()
        Me.kotoxKoyouShoyoData.Dispose()

        Me.m_BasicInfoData.Dispose()
        Me.m_KyuyoShikyubiData.Dispose()
        Me.m_NkyRodoHokenSanteiData.Dispose()
    End Sub

#End Region

End Class

#Region "NkyRodoHokenOutputCustomInfo"

''' <summary>
''' Plain value holder for a set of figures: amounts as strings in Kakutei and Gaisan groups, each
''' with its own Gokei, plus ShinkokuHokenRyo, a decimal, three integer averages and IppanRitsu. It
''' owns no DataSet, so unlike the other classes here it has no FindDataset or Dispose. Its fields
''' keep their defaults, Nothing for strings and 0 for numbers, until a setter runs.
''' </summary>
<ClassVersionAttribute("10.2.0")> _
Public Class NkyRodoHokenOutputCustomInfo
    Inherits ResultData

    '申告保険料
    Private m_ShinkokuHokenRyo As String

    '【現行の保険料】
    '労災
    Private m_KakuteiRosai As String '確定
    '雇用
    Private m_KakuteiKoyo As String
    '合計
    Private m_KakuteiGokei As String

    '【改定後の保険料】
    '労災
    Private m_GaisanRosai As String
    '雇用
    Private m_GaisanKoyo As String
    '合計
    Private m_GaisanGokei As String

    ''' <summary>
    ''' This is the only Decimal field, so it holds exact decimal digits. The amount fields are
    ''' strings, so any arithmetic that combines them with this value has to convert them first.
    ''' </summary>
    Private m_KakuteiIppanKyosyutsuRitsu As Decimal

    ''' <summary>
    ''' The three averages default to 0, so a caller cannot tell an unset count from a real zero.
    ''' </summary>
    Private m_AverageRodoshaSu As Integer
    Private m_AverageHiHokenshaSu As Integer
    Private m_AverageKonenreishaSu As Integer

    ''' <summary>
    ''' This is held as a String, like the amount fields, and is separate from the Decimal
    ''' KakuteiIppanKyosyutsuRitsu.
    ''' </summary>
    Private m_IppanRitsu As String

#Region "プロパティ"

    ''' <summary>
    ''' 申告保険料
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShinkokuHokenRyo() As String
        Get
            Return m_ShinkokuHokenRyo
        End Get
        Set(ByVal value As String)
            ' Every setter in this class stores the value exactly as given, with no formatting,
            ' range or null check. Nothing, an empty string or non-numeric text is kept as is.
            m_ShinkokuHokenRyo = value
        End Set
    End Property


    ''' <summary>
    ''' 確定保険料労災
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KakuteiRosai() As String
        Get
            Return m_KakuteiRosai
        End Get
        Set(ByVal value As String)
            m_KakuteiRosai = value
        End Set
    End Property


    ''' <summary>
    ''' 確定保険料雇用
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KakuteiKoyo() As String
        Get
            Return m_KakuteiKoyo
        End Get
        Set(ByVal value As String)
            m_KakuteiKoyo = value
        End Set
    End Property


    ''' <summary>
    ''' 確定保険料合計
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KakuteiGokei() As String
        Get
            Return m_KakuteiGokei
        End Get
        Set(ByVal value As String)
            m_KakuteiGokei = value
        End Set
    End Property

    ''' <summary>
    ''' 改定保険料労災
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GaisanRosai() As String
        Get
            Return m_GaisanRosai
        End Get
        Set(ByVal value As String)
            m_GaisanRosai = value
        End Set
    End Property


    ''' <summary>
    ''' 改定保険料雇用
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GaisanKoyo() As String
        Get
            Return m_GaisanKoyo
        End Get
        Set(ByVal value As String)
            m_GaisanKoyo = value
        End Set
    End Property


    ''' <summary>
    ''' 改定保険料合計
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GaisanGokei() As String
        Get
            Return m_GaisanGokei
        End Get
        Set(ByVal value As String)
            m_GaisanGokei = value
        End Set
    End Property

    ''' <summary>
    ''' 確定_一般拠出額
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KakuteiIppanKyosyutsuRitsu() As Decimal
        Get
            ' Returns 0 until a value is assigned.
            Return m_KakuteiIppanKyosyutsuRitsu
        End Get
        Set(ByVal value As Decimal)
            m_KakuteiIppanKyosyutsuRitsu = value
        End Set
    End Property

    ''' <summary>
    ''' 平均労働者数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AverageRodoshaSu() As Integer
        Get
            Return m_AverageRodoshaSu
        End Get
        Set(ByVal value As Integer)
            m_AverageRodoshaSu = value
        End Set
    End Property

    ''' <summary>
    ''' 平均被保険者数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AverageHiHokenshaSu() As Integer
        Get
            Return m_AverageHiHokenshaSu
        End Get
        Set(ByVal value As Integer)
            m_AverageHiHokenshaSu = value
        End Set
    End Property

    ''' <summary>
    ''' 平均高年齢者数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AverageKonenreishaSu() As Integer
        Get
            Return m_AverageKonenreishaSu
        End Get
        Set(ByVal value As Integer)
            m_AverageKonenreishaSu = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class links this value to KakuteiIppanKyosyutsuRitsu, so keeping the two
    ''' consistent is up to whoever sets them.
    ''' </summary>
    Public Property IppanRitsu() As String
        Get
            Return m_IppanRitsu
        End Get
        Set(ByVal value As String)
            m_IppanRitsu = value
        End Set
    End Property

#End Region
End Class

#End Region

'------------------------------------------------------------------------------------------------
'クラス概要：労働保険料試算(入力)出力情報
'作成日：2009.11.30
'------------------------------------------------------------------------------------------------
<ClassVersionAttribute("10.2.0")> _
Public Class NkyRodoHokenOutputResultData

    Inherits ResultData

#Region "メンバー"

    '健康保険データ
    Private nkyHoken As New NkyHokenData

    '年金料率データ
    Private nkyRyoritsu As New NkyRyoritsuData

    'Common顧問先情報データ
    Private cmmKomonsakiInfo As New CmmKomonsakiInfoData

#End Region

#Region "宣言"

    ''' <summary>
    ''' This class holds five containers, created empty and owned until Dispose: NkyHokenData,
    ''' NkyRyoritsuData, CmmKomonsakiInfoData, NkyBasicInfoData and NkyRodoHokenSanteiData. It has
    ''' no NkyShoyoShikyubiData, NkyKyuyoShikyubiData or print DataSets.
    ''' </summary>
    Private m_BasicInfoData As New NkyBasicInfoData
    Private m_NkyRodoHokenSanteiData As New NkyRodoHokenSanteiData

#Region "プロパティ"
    ''' <summary>
    ''' 保存用データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NkyRodoHokenSanteiData() As NkyRodoHokenSanteiData
        Get
            ' Returns the field itself. The object a caller gets from here is the same one that
            ' Dispose later reaches through this property.
            Return Me.m_NkyRodoHokenSanteiData
        End Get
        Set(ByVal Value As NkyRodoHokenSanteiData)
            Me.m_NkyRodoHokenSanteiData = Value
        End Set
    End Property

    '-------------------------------------------------------------------------------------------------------
    'プロパティ：NkyHokenData
    Public Property NkyHokenData() As NkyHokenData
        Get
            Return Me.nkyHoken
        End Get
        Set(ByVal Value As NkyHokenData)
            Me.nkyHoken = Value
        End Set
    End Property

    '-------------------------------------------------------------------------------------------------------
    'プロパティ：NkyRyoritsuData
    Public Property NkyRyoritsuData() As NkyRyoritsuData
        Get
            Return Me.nkyRyoritsu
        End Get
        Set(ByVal Value As NkyRyoritsuData)
            Me.nkyRyoritsu = Value
        End Set
    End Property

    '-------------------------------------------------------------------------------------------------------
    'プロパティ：CmmKomonsakiInfoData
    Public Property CmmKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            Return Me.cmmKomonsakiInfo
        End Get
        Set(ByVal Value As CmmKomonsakiInfoData)
            Me.cmmKomonsakiInfo = Value
        End Set
    End Property

    '----------------------------------------------
    'データ
    Public Property BasicInfoData() As NkyBasicInfoData
        Get
            Return Me.m_BasicInfoData
        End Get
        Set(ByVal Value As NkyBasicInfoData)
            Me.m_BasicInfoData = Value
        End Set
    End Property
#End Region

#End Region

#Region "メソッド"

    '-------------------------------------------------------------------------------------------------------
    'メソッド：FindDataset
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Uses the same lookup scheme as NkyRodoHokenInputResultData but accepts only five ids. An
        ' id valid there, such as "NkyKyuyoShikyubiData" or "NkyShoyoShikyubiData", returns
        ' Nothing here.
        Select Case TypeDataSetId
            Case "NkyHokenData" : Return Me.nkyHoken
            Case "NkyRyoritsuData" : Return Me.nkyRyoritsu
            Case "CmmKomonsakiInfoData" : Return Me.cmmKomonsakiInfo

            Case "NkyBasicInfoData" : Return Me.m_BasicInfoData
            Case "NkyRodoHokenSanteiData"
                Return Me.m_NkyRodoHokenSanteiData
            Case Else : Return Nothing
        End Select

    End Function

    '-------------------------------------------------------------------------------------------------------
    'メソッド：Dispose
    Public Sub Dispose()

        ' Disposes all five containers held at this moment, with no null checks. A Nothing
        ' assigned through a setter stops the sequence at that member.
        Me.nkyHoken.Dispose()
        Me.nkyRyoritsu.Dispose()
        Me.cmmKomonsakiInfo.Dispose()

        Me.m_BasicInfoData.Dispose()
        ' Goes through the property rather than the field. The getter returns
        ' m_NkyRodoHokenSanteiData, so the effect is the same.
        Me.NkyRodoHokenSanteiData.Dispose()
    End Sub

#End Region

End Class

'------------------------------------------------------------------------------------------------
'クラス概要：労働保険一覧出力情報
'作成日：2009.11.30
'------------------------------------------------------------------------------------------------
<ClassVersionAttribute("1.5.0")> _
Public Class NkyRodoHokenResultData

    Inherits ResultData

#Region "宣言"

    '--------------------------------------------------------------
    'データ
    Private m_BasicInfoData As New NkyBasicInfoData                '年金基本情報データ
    ''' <summary>
    ''' This class has only two containers. Both are created with the object, can be returned by
    ''' FindDataset and are disposed in Dispose.
    ''' </summary>
    Private m_RyoritsuData As New NkyRyoritsuData
#End Region

#Region "プロパティ"

    '-------------------------------------------------------------------------------------------------------
    '年金基本情報データ
    Public Property BasicInfoData() As NkyBasicInfoData
        Get
            Return Me.m_BasicInfoData
        End Get
        Set(ByVal Value As NkyBasicInfoData)
            Me.m_BasicInfoData = Value
        End Set
    End Property
    Public Property RyoritsuData() As NkyRyoritsuData
        Get
            Return Me.m_RyoritsuData
        End Get
        Set(ByVal Value As NkyRyoritsuData)
            Me.m_RyoritsuData = Value
        End Set
    End Property

#End Region

#Region "メソッド"

    '-------------------------------------------------------------------------------------------------------
    'メソッド：FindDataset
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Accepts only two ids, "NkyBasicInfoData" and "NkyRyoritsuData"; anything else, including
        ' ids the other classes accept, returns Nothing. The key is the type name rather than the
        ' property name, so FindDataset("RyoritsuData") returns Nothing.
        Select Case TypeDataSetId
            Case "NkyBasicInfoData" : Return Me.m_BasicInfoData
            Case "NkyRyoritsuData" : Return Me.m_RyoritsuData
            Case Else : Return Nothing
        End Select
    End Function


    '-------------------------------------------------------------------------------------------------------
    'メソッド：Dispose
    Public Sub Dispose()
        ' Disposes the two instances held now. If either has been replaced with Nothing through
        ' its setter, this throws NullReferenceException.
        Me.m_BasicInfoData.Dispose()
        Me.m_RyoritsuData.Dispose()
    End Sub

#End Region

End Class
