' Adds typed properties to the table's row class, each reading and writing one column of this row
' through the row's default indexer, keyed by the column's current ColumnName from the table
' reference the row holds. Reads pass the raw stored object through the NullReplace helpers of the
' framework library to get a String, Integer or Boolean. Writes store the given value unchanged
' and leave conversion to the column's data type to the DataRow. The properties share no state
' beyond the row itself, so they can be called in any order.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

Partial Class NkyBasicInfoData

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class M_NkyBasicInfoRow

#Region "  Property Sample  "

        '  プロパティー名のプレフィックスは  N をつける

        Public Property JimushoID() As String
            Get
                ' The column is looked up by name on every access rather than through the
                ' DataColumn object itself. There is no Try block here, so any exception raised
                ' while reading or converting reaches the caller unwrapped, unlike the properties
                ' from EndYmd on.
                Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                ' Assigning through the DataRow indexer raises the row's ColumnChanging and
                ' ColumnChanged events and marks the row as modified until AcceptChanges is
                ' called.
                Me(Me.tableM_NkyBasicInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Declared without the empty parentheses its siblings use; Visual Basic treats both forms
        ''' the same.
        ''' </summary>
        Public Property NaibuID As Integer
            Get
                ' Like JimushoID, this getter has no Try block, so a failed conversion surfaces as
                ' whatever exception NInt raises.
                Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                ' The Integer is boxed into the Object indexer, and the DataRow converts it to the
                ' column's DataType when storing it, rejecting a value it cannot convert.
                Me(Me.tableM_NkyBasicInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                ' Returned as text exactly as NStr yields it; no date parsing or format check
                ' happens in this class.
                Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                ' Any string is accepted, so keeping StartYmd and EndYmd in a consistent format is
                ' left to callers or to the column itself.
                Me(Me.tableM_NkyBasicInfo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                ' From here on every getter follows one pattern: only InvalidCastException is
                ' caught and re-raised as StrongTypingException, the exception type typed datasets
                ' use for reads of unusable column values, while every other exception passes
                ' through unchanged.
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    ' The caught exception is passed as the inner exception, so the underlying
                    ' cast failure stays visible. The Japanese message names the table and the
                    ' column.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' The setters have no matching Try block, so an assignment the column cannot store
                ' fails with the DataRow's own exception.
                Me(Me.tableM_NkyBasicInfo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainKbn() As String
            Get
                Try
                    ' Same pattern as EndYmd. The value is returned as a String code, and no set
                    ' of allowed codes is checked in this class.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.ShainKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShainKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.ShainKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainHyojiJunKbn() As String
            Get
                Try
                    ' The string is returned as stored. Ordering or sorting behaviour chosen by
                    ' this value lives outside this class.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.ShainHyojiJunKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShainHyojiJunKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.ShainHyojiJunKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property MeisaiKbn() As String
            Get
                Try
                    ' The same read pattern as the other code columns; only the column name and
                    ' the message differ.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.MeisaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'MeisaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.MeisaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property JikanKbn() As String
            Get
                Try
                    ' The same read pattern; the setter below stores any string without checking
                    ' it against a list of codes.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.JikanKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'JikanKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.JikanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property JyuminzeiCodeAutoSetKbn() As String
            Get
                Try
                    ' The same read pattern as the other String code columns.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.JyuminzeiCodeAutoSetKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'JyuminzeiCodeAutoSetKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.JyuminzeiCodeAutoSetKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoShimebi() As Integer
            Get
                Try
                    ' The value is read as an Integer through NInt. The setter below accepts any
                    ' Integer, so if a range such as a valid day number is required, it must be
                    ' enforced by the column or by callers.
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.KyuyoShimebiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KyuyoShimebi' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyBasicInfo.KyuyoShimebiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoShiharaiKbn() As String
            Get
                Try
                    ' The same String read pattern as the other code columns.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.KyuyoShiharaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KyuyoShiharaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.KyuyoShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoShiharaibi() As Integer
            Get
                Try
                    ' An Integer column handled like KyuyoShimebi, with no range check on either
                    ' side.
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.KyuyoShiharaibiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KyuyoShiharaibi' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyBasicInfo.KyuyoShiharaibiColumn.ColumnName) = value
            End Set
        End Property

        Public Property HokenChoshuKbn() As String
            Get
                Try
                    ' The same String read pattern as the other code columns.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.HokenChoshuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'HokenChoshuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.HokenChoshuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TokuteiTekiyoJigyoshoKbn() As Boolean
            Get
                Try
                    ' The stored object is turned into a Boolean by NBool. The setter stores a
                    ' Boolean directly, so a column with another DataType relies on the DataRow's
                    ' conversion when writing.
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.TokuteiTekiyoJigyoshoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'TokuteiTekiyoJigyoshoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyBasicInfo.TokuteiTekiyoJigyoshoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property JyuminzeiChoshuStartKbn() As String
            Get
                Try
                    ' The same String read pattern as the other code columns.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.JyuminzeiChoshuStartKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'JyuminzeiChoshuStartKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.JyuminzeiChoshuStartKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuHasuShori() As String
            Get
                Try
                    ' Returned as a String code; how that code steers rounding is decided by code
                    ' outside this class.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.ShikyuHasuShoriColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShikyuHasuShori' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.ShikyuHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property KojoHasuShori() As String
            Get
                Try
                    ' The same String code handling as ShikyuHasuShori, for a separate column.
                    Return NullReplace.NStr(Me(Me.tableM_NkyBasicInfo.KojoHasuShoriColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'KojoHasuShori' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBasicInfo.KojoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoKiteiKaisu() As Integer
            Get
                Try
                    ' An Integer count read through NInt. Zero or negative values are not rejected
                    ' here.
                    Return NullReplace.NInt(Me(Me.tableM_NkyBasicInfo.ShoyoKiteiKaisuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShoyoKiteiKaisu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyBasicInfo.ShoyoKiteiKaisuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoShahoChoshuKbn() As Boolean
            Get
                Try
                    ' The last Boolean flag, read through NBool with the same InvalidCastException
                    ' wrapping as the other properties from EndYmd on.
                    Return NullReplace.NBool(Me(Me.tableM_NkyBasicInfo.ShoyoShahoChoshuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBasicInfo' にある列 'ShoyoShahoChoshuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                ' Like every setter here, this writes straight into the row without validation, so
                ' the change is visible at once to anything bound to the row.
                Me(Me.tableM_NkyBasicInfo.ShoyoShahoChoshuKbnColumn.ColumnName) = value
            End Set
        End Property

#End Region

    End Class


End Class
