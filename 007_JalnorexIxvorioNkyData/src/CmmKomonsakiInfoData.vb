' Adds strongly typed properties to the row type of the M_CmmKomonsakiInfo table, each sitting
' over an underlying N-prefixed member such as NJimushoID or NKomonsakiName. Each getter reads its
' member and converts it. String, Integer and Boolean values go through the NullReplace helpers,
' and Date values go through CDate. Each setter assigns the incoming value straight back to the
' same member. Most getters rethrow an InvalidCastException as System.Data.StrongTypingException
' naming the table and column, as typed DataSet rows do.
Imports Jalnorex.Ixvorio.Framework.Library
Imports System
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Class CmmKomonsakiInfoData


    Partial Class M_CmmKomonsakiInfoDataTable

    End Class

    Partial Public Class M_CmmKomonsakiInfoRow

        ''' <summary>
        ''' JimushoID and NaibuID have no Try/Catch, unlike the properties after them, so any
        ''' exception raised while converting their members reaches the caller unchanged rather than
        ''' as StrongTypingException.
        ''' </summary>
        Public Property JimushoID() As [String]
            Get
                Return NullReplace.NStr(Me.NJimushoID)

            End Get
            Set(ByVal value As String)
                ' The setter writes the member with no validation or conversion. Conversion
                ' happens only when the getter reads the value back.
                Me.NJimushoID = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                ' The result is whatever NullReplace.NInt returns for NNaibuID, so how a missing
                ' value is reported depends on that helper, not on this property.
                Return NullReplace.NInt(Me.NNaibuID)
            End Get
            Set(ByVal value As Integer)
                Me.NNaibuID = value
            End Set
        End Property

        Public Property KomonsakiID() As String
            Get
                ' Every property from here on uses this pattern: convert inside Try and turn only
                ' InvalidCastException into StrongTypingException, keeping the original as the
                ' inner exception. Other exception types pass through unwrapped.
                Try
                    Return NullReplace.NStr(Me.NKomonsakiID)
                Catch e As InvalidCastException
                    ' The message names both the table and the column, so the failing field can be
                    ' identified from the exception alone. Each property passes its own column
                    ' name, so a copied block needs its name updated.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KomonsakiID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me.NKomonsakiID = value
            End Set
        End Property


        Public Property KomonsakiName() As String
            Get
                Try
                    Return NullReplace.NStr(Me.NKomonsakiName)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KomonsakiName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me.NKomonsakiName = value
            End Set
        End Property


        ''' <summary>
        ''' HojinKojinKbn and the four Kbn flags after it share one shape: NullReplace.NBool
        ''' converts the stored member to Boolean on read, and the setter stores the Boolean
        ''' directly.
        ''' </summary>
        Public Property HojinKojinKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me.NHojinKojinKbn)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'HojinKojinKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me.NHojinKojinKbn = value
            End Set
        End Property

        Public Property FukushaKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me.NFukushaKbn)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'FukushaKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me.NFukushaKbn = value
            End Set
        End Property

        Public Property ShuseishinkokuKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me.NShuseishinkokuKbn)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ShuseishinkokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me.NShuseishinkokuKbn = value
            End Set
        End Property

        Public Property FukusuJigyoKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me.NFukusuJigyoKbn)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'FukusuJigyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me.NFukusuJigyoKbn = value
            End Set
        End Property

        Public Property ParentKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me.NParentKbn)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ParentKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me.NParentKbn = value
            End Set
        End Property
        ''' <summary>
        ''' ParentNaibuID and ZennenNaibuID are read through NullReplace.NInt like NaibuID. Unlike
        ''' NaibuID, their conversion failures are wrapped as StrongTypingException.
        ''' </summary>
        Public Property ParentNaibuID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me.NParentNaibuID)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ParentNaibuID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me.NParentNaibuID = value
            End Set
        End Property
        Public Property ZennenNaibuID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me.NZennenNaibuID)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ZennenNaibuID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me.NZennenNaibuID = value
            End Set
        End Property

        ''' <summary>
        ''' GroupID follows the same Integer pattern, and reading it leaves NGroupID as it was.
        ''' </summary>
        Public Property GroupID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me.NGroupID)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'GroupID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me.NGroupID = value
            End Set
        End Property

        Public Property HyojiName() As String
            Get
                Try
                    Return NullReplace.NStr(Me.NHyojiName)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'HyojiName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me.NHyojiName = value
            End Set
        End Property


        Public Property KomonsakiNameFurigana() As String
            Get
                Try
                    Return NullReplace.NStr(Me.NKomonsakiNameFurigana)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'KomonsakiNameFurigana' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me.NKomonsakiNameFurigana = value
            End Set
        End Property
        Public Property Kensakukey() As String
            Get
                Try
                    Return NullReplace.NStr(Me.NKensakukey)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Kensakukey' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me.NKensakukey = value
            End Set
        End Property


        ''' <summary>
        ''' Unlike the other properties, the Date values skip NullReplace and use CDate directly.
        ''' CDate raises InvalidCastException for DBNull or any value it cannot turn into a date, so
        ''' reading FromJigyoNendo on an empty column ends in StrongTypingException rather than a
        ''' default date.
        ''' </summary>
        Public Property FromJigyoNendo() As Date
            Get
                Try
                    Return CDate(Me.NFromJigyoNendo)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'FromJigyoNendo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me.NFromJigyoNendo = value
            End Set
        End Property


        ''' <summary>
        ''' This works the same way as FromJigyoNendo. Setting either date leaves the other
        ''' untouched, and nothing in the row compares the two, so any ordering between them is up
        ''' to callers.
        ''' </summary>
        Public Property ToJigyoNendo() As Date
            Get
                Try
                    Return CDate(Me.NToJigyoNendo)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ToJigyoNendo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me.NToJigyoNendo = value
            End Set
        End Property

        ''' <summary>
        ''' Yago and YagoFurigana use the bracketed [String] type name, which is the same
        ''' System.String type as plain String.
        ''' </summary>
        Public Property Yago() As [String]
            Get
                Try
                    Return NullReplace.NStr(Me.NYago)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'Yago' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As [String])
                Me.NYago = value
            End Set
        End Property

        Public Property YagoFurigana() As [String]
            Get
                Try
                    Return NullReplace.NStr(Me.NYagoFurigana)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'YagoFurigana' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As [String])
                Me.NYagoFurigana = value
            End Set
        End Property
        ''' <summary>
        ''' ZipCode is stored and returned as a string through NullReplace.NStr, so the row keeps
        ''' whatever text the caller assigned, including leading zeros or a hyphen.
        ''' </summary>
        Public Property ZipCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me.NZipCode)
                Catch e As InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiInfo' にある列 'ZipCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me.NZipCode = value
            End Set
        End Property

    End Class
End Class
