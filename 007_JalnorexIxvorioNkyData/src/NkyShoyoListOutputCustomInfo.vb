' Carries a caller's output choices as plain fields: string and integer settings, from/to code
' ranges and a string array, each read and written through a property with no checks. There is no
' constructor or logic, so every string and the array start as Nothing and every integer starts at
' 0 until a caller sets them.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' Inherits ResultData so it can be passed where a ResultData is expected, though the fields shown
''' here are only strings, integers and an array.
''' </summary>
<ClassVersionAttribute("10.1.0")>
   Public Class NkyShoyoListOutputCustomInfo
	Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

#Region "機能：非公開変数"
	Private localGetu As String
	Private m_shikyuTsuki As String
	''' <summary>
	''' The four integer settings accept any Integer and no range is enforced here, so callers
	''' decide what each value means; one never set reads as 0, the same as an explicit 0.
	''' </summary>
	Private syukeiTani As Integer
	Private syukeiKomokuOutputFlg As Integer
	Private syukeiTaniPageFlg As Integer
	Private sumAmikakeiFlg As Integer
	Private layoutSiteiYosiki As String

       Private m_Kobetsu As String

       '事業所コードfrom
       Private m_JigyoshoCodeFrom As String

       '事業所コードto
       Private m_JigyoshoCodeTo As String

       '部課コードfrom
       Private m_BukaCodeFrom As String

       '部課コードto
       Private m_BukaCodeTo As String

       '社員コードfrom
       Private m_ShainCodeFrom As String

       '社員コードto
       Private m_ShainCodeTo As String

	''' <summary>
	''' SelectList hands out and stores this same array, so changing an element from either side
	''' changes what the other sees.
	''' </summary>
	Private m_SelectList() As String

#End Region

#Region "機能：公開関数"
#End Region

#Region "機能：公開プロパティ"
	Public Property LocalGetuValue() As String
		Get
			Return Me.localGetu
		End Get
		Set(ByVal value As String)
			Me.localGetu = value
		End Set
	End Property

	Public Property ShikyuTsuki() As String
		Get
			Return Me.m_shikyuTsuki
		End Get
		Set(ByVal value As String)
			Me.m_shikyuTsuki = value
		End Set
	End Property

	Public Property SyukeiTaniValue() As Integer
		Get
			Return Me.syukeiTani
		End Get
		Set(ByVal value As Integer)
			Me.syukeiTani = value
		End Set
	End Property

	Public Property SyukeiKomokuOutputFlgValue() As Integer
		Get
			Return Me.syukeiKomokuOutputFlg
		End Get
		Set(ByVal value As Integer)
			Me.syukeiKomokuOutputFlg = value
		End Set
	End Property

	Public Property SyukeiTaniPageFlgValue() As Integer
		Get
			Return Me.syukeiTaniPageFlg
		End Get
		Set(ByVal value As Integer)
			Me.syukeiTaniPageFlg = value
		End Set
	End Property

	Public Property SumAmikakeiFlgValue() As Integer
		Get
			Return Me.sumAmikakeiFlg
		End Get
		Set(ByVal value As Integer)
			Me.sumAmikakeiFlg = value
		End Set
	End Property

	''' <summary>
	''' Strings are stored as given, including Nothing and empty; nothing here trims or validates
	''' them.
	''' </summary>
	Public Property LayoutSiteiYosikiValue() As String
		Get
			Return Me.layoutSiteiYosiki
		End Get
		Set(ByVal value As String)
			Me.layoutSiteiYosiki = value
		End Set
	End Property

	''' <summary>
	''' 個別
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property Kobetsu() As String
		Get
			Return Me.m_Kobetsu
		End Get
		Set(ByVal value As String)
			Me.m_Kobetsu = value
		End Set
	End Property

	''' <summary>
	''' 事業所コードfrom
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property JigyoshoFrom() As String
		Get
			' Each from/to pair is stored separately, with no check that both are set or that from
			' does not exceed to; JigyoshoFrom "200" with JigyoshoTo "100" is kept as given.
			Return Me.m_JigyoshoCodeFrom
		End Get
		Set(ByVal value As String)
			Me.m_JigyoshoCodeFrom = value
		End Set
	End Property

	''' <summary>
	''' 事業所コードto
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property JigyoshoTo() As String
		Get
			Return Me.m_JigyoshoCodeTo
		End Get
		Set(ByVal value As String)
			Me.m_JigyoshoCodeTo = value
		End Set
	End Property

	''' <summary>
	''' 部課コードfrom
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property BukaCodeFrom() As String
		Get
			Return Me.m_BukaCodeFrom
		End Get
		Set(ByVal value As String)
			Me.m_BukaCodeFrom = value
		End Set
	End Property

	''' <summary>
	''' 部課コードto
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property BukaCodeTo() As String
		Get
			Return Me.m_BukaCodeTo
		End Get
		Set(ByVal value As String)
			Me.m_BukaCodeTo = value
		End Set
	End Property

	''' <summary>
	''' 社員コードfrom
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property ShainFrom() As String
		Get
			Return Me.m_ShainCodeFrom
		End Get
		Set(ByVal value As String)
			Me.m_ShainCodeFrom = value
		End Set
	End Property

	''' <summary>
	''' 社員コードto
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property ShainTo() As String
		Get
			Return Me.m_ShainCodeTo
		End Get
		Set(ByVal value As String)
			Me.m_ShainCodeTo = value
		End Set
	End Property

	'データレイヤー(nky.data)のクラスはすべてnkyの型を利用する
	'それが難しい場合には参照逆転が生じているので作り直し
	''' <summary>
       ''' 配列
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Property SelectList() As String()
		Get
			' Returns the stored array itself, not a copy, and returns Nothing until the setter
			' has run.
			Return Me.m_SelectList
		End Get
		Set(ByVal value As String())
			' Keeps the caller's array reference, so later edits the caller makes to that array
			' show up here.
			Me.m_SelectList = value
		End Set
	End Property

#End Region

#Region "機能：内部クラス"
#End Region

End Class
