' Carries a processing date, several text fields, an account name, a business-year range and a
' client name as plain read/write properties, each backed by one private field, with no checks or
' logic between them.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' CmmNumberLogInfo入力データ
''' </summary>
<ClassVersionAttribute("11.1.0")> _
Public Class CmmNumberLogInfoInputData

   '処理日
   Private m_Shoribi As Date
   '処理
   Private m_Shori As String
   '内容
   Private m_Naiyo As String
   '備考
   Private m_Biko() As String
   '勘定科目名
   Private m_AccountName As String
   '事業年度
   Private m_FromJigyoNendo As Date
   ''' <summary>
   ''' Paired with the field above as the bounds of the business year; both are stored exactly as
   ''' given and read as Date.MinValue until set.
   ''' </summary>
   Private m_ToJigyoNendo As Date

   '顧問先名
   Private m_KomonsakiName As String

   Public Property Shoribi() As Date
      Set(ByVal Value As Date)
         m_Shoribi = Value
      End Set
      Get
         Return m_Shoribi
      End Get
   End Property
   Public Property Shori() As String
      Set(ByVal Value As String)
         m_Shori = Value
      End Set
      Get
         Return m_Shori
      End Get
   End Property
   Public Property Naiyo() As String
      Set(ByVal Value As String)
         m_Naiyo = Value
      End Set
      Get
         Return m_Naiyo
      End Get
   End Property

   ''' <summary>
   ''' The array reference itself is stored and returned without a copy, so elements the caller
   ''' changes after setting also change what this property returns.
   ''' </summary>
   Public Property Biko() As String()
      Set(ByVal value As String())
         m_Biko = value
      End Set
      Get
         Return m_Biko
      End Get
   End Property
   Public Property AccountName() As String
      Set(ByVal Value As String)
         m_AccountName = Value
      End Set
      Get
         Return m_AccountName
      End Get
   End Property

   Public Property FromJigyoNendo() As Date
      Set(ByVal Value As Date)
         m_FromJigyoNendo = Value
      End Set
      Get
         Return m_FromJigyoNendo
      End Get
   End Property

   Public Property ToJigyoNendo() As Date
      Set(ByVal Value As Date)
         m_ToJigyoNendo = Value
      End Set
      Get
         Return m_ToJigyoNendo
      End Get
   End Property

   ''' <summary>
   ''' Like the other string properties, this one reads Nothing until it is assigned.
   ''' </summary>
   Public Property KomonsakiName() As String
      Set(ByVal Value As String)
         m_KomonsakiName = Value
      End Set
      Get
         Return m_KomonsakiName
      End Get
   End Property

End Class
