' Bundles thirty typed data sets that together carry one employee's year-end adjustment records
' inside a ResultData. The records run from personal, spouse and dependant details through pay and
' bonus slips to social insurance figures. Each field is created with New at construction, so
' every property and every FindDataset lookup yields a live instance until a setter replaces it.
' Callers reach a set through its typed property or, when only the type name is known as a string,
' through FindDataset, which returns the same object the property would. Dispose walks all thirty
' fields and disposes whatever each one currently references.
#Region "Option"
Option Explicit On
Option Strict On
Option Infer Off
#End Region

#Region "Import"
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
#End Region

''' <summary>
''' (年末調整用)社員作成のデータ格納クラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyCreateShainData : Inherits ResultData : Implements IDisposable
#Region "Member"
    ''' <summary>(年末調整用)社員情報</summary>
    Private shainInfo As New NkyShainInfoData
    ''' <summary>(年末調整用)社員自由項目</summary>
    Private shainFreeKoumoku As New NkyShainFreeKoumokuData
    ''' <summary>(年末調整用)社員給与支給日</summary>
    Private shainkyuyoShikyubi As New NkyShainKyuyoShikyubiData
    ''' <summary>(年末調整用)社員賞与支給日</summary>
    Private shainShoyoShikyubi As New NkyShainShoyoShikyubiData
    ''' <summary>(年末調整用)社員配偶者</summary>
    Private shainHaigusha As New NkyShainHaigushaData
    ''' <summary>(年末調整用)社員扶養者</summary>
    Private shainFuyosha As New NkyShainFuyoshaData
    ''' <summary>(年末調整用)社員扶養人数</summary>
    Private shainFuyoNinzu As New NkyShainFuyoNinzuData
    ''' <summary>(年末調整用)社員給与単価</summary>
    Private shainKyuyoTanka As New NkyShainKyuyoTankaData
    ''' <summary>(年末調整用)社員給与支給</summary>
    Private shainKyuyoShikyu As New NkyShainKyuyoShikyuData
    ''' <summary>(年末調整用)社員給与控除</summary>
    Private shainKyuyoKojo As New NkyShainKyuyoKojoData
    ''' <summary>(年末調整用)社員賞与支給</summary>
    Private shainShoyoShikyu As New NkyShainShoyoShikyuData
    ''' <summary>(年末調整用)社員賞与控除</summary>
    Private shainShoyoKojo As New NkyShainShoyoKojoData
    ''' <summary>(年末調整用)社員保険</summary>
    Private shainHoken As New NkyShainHokenData
    ''' <summary>(年末調整用)社員等級履歴</summary>
    Private shainToukyuRireki As New NkyShainToukyuRirekiData
    ''' <summary>(年末調整用)社員加入履歴</summary>
    Private shainKanyuRireki As New NkyShainKanyuRirekiData
    ''' <summary>(年末調整用)社員料率</summary>
    Private shainRyoritsu As New NkyShainRyoritsuData
    ''' <summary>(年末調整用)社員住民税</summary>
    Private shainJyuminzei As New NkyShainJyuminzeiData
    ''' <summary>(年末調整用)社員通勤定期</summary>
    Private shainTsukinTeiki As New NkyShainTsukinTeikiData
    ''' <summary>(年末調整用)社員振込口座</summary>
    Private shainFurikomiKoza As New NkyShainFurikomiKozaData
    ''' <summary>(年末調整用)給与明細</summary>
    Private kyuyoMeisai As New NkyKyuyoMeisaiData
    ''' <summary>(年末調整用)給与明細勤怠項目</summary>
    Private kyuyoMeisaiKintai As New NkyKyuyoMeisaiKintaiData
    ''' <summary>(年末調整用)給与明細単価</summary>
    Private kyuyoMeisaiTanka As New NkyKyuyoMeisaiTankaData
    ''' <summary>(年末調整用)給与明細支給</summary>
    Private kyuyoMeisaiShikyu As New NkyKyuyoMeisaiShikyuData
    ''' <summary>(年末調整用)給与明細控除</summary>
    Private kyuyoMeisaiKojo As New NkyKyuyoMeisaiKojoData
    ''' <summary>(年末調整用)給与明細その他</summary>
    Private kyuyoMeisaiSonota As New NkyKyuyoMeisaiSonotaData
    ''' <summary>(年末調整用)賞与明細</summary>
    Private shoyoMeisai As New NkyShoyoMeisaiData
    ''' <summary>(年末調整用)賞与明細支給</summary>
    Private shoyoMeisaiShikyu As New NkyShoyoMeisaiShikyuData
    ''' <summary>(年末調整用)賞与明細控除</summary>
    Private shoyoMeisaiKojo As New NkyShoyoMeisaiKojoData
    ''' <summary>(年末調整用)賞与明細その他</summary>
    Private shoyoMeisaiSonota As New NkyShoyoMeisaiSonotaData
    ''' <summary>(年末調整用)社保算定</summary>
    Private shahoSantei As New NkyShahoSanteiData
#End Region

#Region "Method"
    ''' <summary>
    ''' データセットを返す
    ''' </summary>
    ''' <param name="TypeDataSetId">データセットのタイプ名</param>
    ''' <returns>タイプ名のデータセット</returns>
    ''' <remarks>タイプ名はプロパティと同じものを記述すること</remarks>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Matches the string against thirty literal keys and returns the field's current
        ' reference, not a copy, so rows a caller adds to the result show up through the matching
        ' property as well. Under Option Strict On, each return only compiles because every field
        ' type widens to DataSet. A key with no matching case falls through to End Function, so
        ' the function returns Nothing. For example, "NkyShainInfo" without the "Data" suffix
        ' yields Nothing rather than shainInfo, and callers must check for that.
        Select Case TypeDataSetId
            ' Each key is spelled exactly as both the field's type name and the property name, so
            ' a type name taken from a property lookup finds the same object here.
            Case "NkyShainInfoData" : Return shainInfo
            Case "NkyShainFreeKoumokuData" : Return shainFreeKoumoku
            ' The key is the type name, not the field name, so the lowercase k in
            ' shainkyuyoShikyubi has no effect on matching here.
            Case "NkyShainKyuyoShikyubiData" : Return shainkyuyoShikyubi
            Case "NkyShainShoyoShikyubiData" : Return shainShoyoShikyubi
            Case "NkyShainHaigushaData" : Return shainHaigusha
            Case "NkyShainFuyoshaData" : Return shainFuyosha
            Case "NkyShainFuyoNinzuData" : Return shainFuyoNinzu
            Case "NkyShainKyuyoTankaData" : Return shainKyuyoTanka
            Case "NkyShainKyuyoShikyuData" : Return shainKyuyoShikyu
            Case "NkyShainKyuyoKojoData" : Return shainKyuyoKojo
            Case "NkyShainShoyoShikyuData" : Return shainShoyoShikyu
            Case "NkyShainShoyoKojoData" : Return shainShoyoKojo
            Case "NkyShainHokenData" : Return shainHoken
            Case "NkyShainToukyuRirekiData" : Return shainToukyuRireki
            Case "NkyShainKanyuRirekiData" : Return shainKanyuRireki
            Case "NkyShainRyoritsuData" : Return shainRyoritsu
            Case "NkyShainJyuminzeiData" : Return shainJyuminzei
            Case "NkyShainTsukinTeikiData" : Return shainTsukinTeiki
            Case "NkyShainFurikomiKozaData" : Return shainFurikomiKoza
            ' Keys do not need to follow any order because Select Case stops at the first matching
            ' case. A duplicated literal would shadow the later case and make its field
            ' unreachable by name.
            Case "NkyKyuyoMeisaiData" : Return kyuyoMeisai
            Case "NkyKyuyoMeisaiKintaiData" : Return kyuyoMeisaiKintai
            Case "NkyKyuyoMeisaiTankaData" : Return kyuyoMeisaiTanka
            Case "NkyKyuyoMeisaiShikyuData" : Return kyuyoMeisaiShikyu
            Case "NkyKyuyoMeisaiKojoData" : Return kyuyoMeisaiKojo
            Case "NkyKyuyoMeisaiSonotaData" : Return kyuyoMeisaiSonota
            Case "NkyShoyoMeisaiData" : Return shoyoMeisai
            Case "NkyShoyoMeisaiShikyuData" : Return shoyoMeisaiShikyu
            Case "NkyShoyoMeisaiKojoData" : Return shoyoMeisaiKojo
            Case "NkyShoyoMeisaiSonotaData" : Return shoyoMeisaiSonota
            ' Adding a set means changing four places that must stay in step: a field, a case
            ' here, a Dispose call, and a property. A set missing from this list can still be
            ' reached through its property but not by name.
            Case "NkyShahoSanteiData" : Return shahoSantei
        End Select
    End Function


    ''' <summary>
    ''' 保持している全データセットを破棄する
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposes the fields in declaration order, acting on whatever each one references at this
        ' moment. An instance that a setter swapped out earlier is not reached here. If any field
        ' was set to Nothing through its property, that call throws NullReferenceException and the
        ' fields after it are left undisposed.
        shainInfo.Dispose()
        shainFreeKoumoku.Dispose()
        shainkyuyoShikyubi.Dispose()
        shainShoyoShikyubi.Dispose()
        shainHaigusha.Dispose()
        shainFuyosha.Dispose()
        shainFuyoNinzu.Dispose()
        shainKyuyoTanka.Dispose()
        shainKyuyoShikyu.Dispose()
        shainKyuyoKojo.Dispose()
        shainShoyoShikyu.Dispose()
        shainShoyoKojo.Dispose()
        shainHoken.Dispose()
        shainToukyuRireki.Dispose()
        shainKanyuRireki.Dispose()
        shainRyoritsu.Dispose()
        shainJyuminzei.Dispose()
        shainTsukinTeiki.Dispose()
        shainFurikomiKoza.Dispose()
        ' From here on, the calls dispose the pay-slip, bonus-slip and social insurance
        ' calculation sets, which mirror the second half of the FindDataset cases.
        kyuyoMeisai.Dispose()
        kyuyoMeisaiKintai.Dispose()
        kyuyoMeisaiTanka.Dispose()
        kyuyoMeisaiShikyu.Dispose()
        kyuyoMeisaiKojo.Dispose()
        kyuyoMeisaiSonota.Dispose()
        shoyoMeisai.Dispose()
        shoyoMeisaiShikyu.Dispose()
        shoyoMeisaiKojo.Dispose()
        shoyoMeisaiSonota.Dispose()
        ' This is the last of the thirty calls, matching the thirty fields and the thirty
        ' FindDataset keys. A field added without a line here would not be disposed with the rest.
        shahoSantei.Dispose()
    End Sub
#End Region

#Region "Property"
    ''' <summary>(年末調整用)社員情報</summary>
    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            ' Returns the instance held in the field, never a copy. Filling or clearing it through
            ' this getter changes the data that FindDataset("NkyShainInfoData") and Dispose see.
            Return shainInfo
        End Get
        Set(ByVal value As NkyShainInfoData)
            ' Replaces the reference outright. The previous instance is neither disposed nor
            ' copied into the new one, so anything it held is dropped unless the caller keeps it.
            shainInfo = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員自由項目</summary>
    Public Property NkyShainFreeKoumokuData() As NkyShainFreeKoumokuData
        Get
            Return shainFreeKoumoku
        End Get
        Set(ByVal value As NkyShainFreeKoumokuData)
            ' After this assignment, FindDataset("NkyShainFreeKoumokuData") returns the new value,
            ' because the lookup reads this same field.
            shainFreeKoumoku = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員給与支給日</summary>
    Public Property NkyShainKyuyoShikyubiData() As NkyShainKyuyoShikyubiData
        Get
            Return shainkyuyoShikyubi
        End Get
        Set(ByVal value As NkyShainKyuyoShikyubiData)
            ' The field keeps its lowercase k after the prefix. A rename must touch this setter,
            ' the getter, the FindDataset case and the Dispose call together.
            shainkyuyoShikyubi = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員賞与支給日</summary>
    Public Property NkyShainShoyoShikyubiData() As NkyShainShoyoShikyubiData
        Get
            Return shainShoyoShikyubi
        End Get
        Set(ByVal value As NkyShainShoyoShikyubiData)
            shainShoyoShikyubi = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員配偶者</summary>
    Public Property NkyShainHaigushaData() As NkyShainHaigushaData
        Get
            Return shainHaigusha
        End Get
        Set(ByVal value As NkyShainHaigushaData)
            ' Nothing is accepted here without a check. The getter would then return Nothing,
            ' FindDataset would return Nothing for this key, and Dispose would throw when it
            ' reaches this field.
            shainHaigusha = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員扶養者</summary>
    Public Property NkyShainFuyoshaData() As NkyShainFuyoshaData
        Get
            Return shainFuyosha
        End Get
        Set(ByVal value As NkyShainFuyoshaData)
            shainFuyosha = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員扶養人数</summary>
    Public Property NkyShainFuyoNinzuData() As NkyShainFuyoNinzuData
        Get
            Return shainFuyoNinzu
        End Get
        Set(ByVal value As NkyShainFuyoNinzuData)
            ' The assigned instance becomes the one Dispose releases later. A caller that assigns
            ' a set it also disposes elsewhere ends up releasing it twice.
            shainFuyoNinzu = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員給与単価</summary>
    Public Property NkyShainKyuyoTankaData() As NkyShainKyuyoTankaData
        Get
            Return shainKyuyoTanka
        End Get
        Set(ByVal value As NkyShainKyuyoTankaData)
            shainKyuyoTanka = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員給与支給</summary>
    Public Property NkyShainKyuyoShikyuData() As NkyShainKyuyoShikyuData
        Get
            Return shainKyuyoShikyu
        End Get
        Set(ByVal value As NkyShainKyuyoShikyuData)
            ' The pay items set is replaced as a whole, and nothing here reconciles it with the
            ' deduction set held next to it.
            shainKyuyoShikyu = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員給与控除</summary>
    Public Property NkyShainKyuyoKojoData() As NkyShainKyuyoKojoData
        Get
            Return shainKyuyoKojo
        End Get
        Set(ByVal value As NkyShainKyuyoKojoData)
            shainKyuyoKojo = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員賞与支給</summary>
    Public Property NkyShainShoyoShikyuData() As NkyShainShoyoShikyuData
        Get
            Return shainShoyoShikyu
        End Get
        Set(ByVal value As NkyShainShoyoShikyuData)
            shainShoyoShikyu = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員賞与控除</summary>
    Public Property NkyShainShoyoKojoData() As NkyShainShoyoKojoData
        Get
            Return shainShoyoKojo
        End Get
        Set(ByVal value As NkyShainShoyoKojoData)
            shainShoyoKojo = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員保険</summary>
    Public Property NkyShainHokenData() As NkyShainHokenData
        Get
            Return shainHoken
        End Get
        Set(ByVal value As NkyShainHokenData)
            ' The previous insurance set is not disposed here, so a caller who swaps sets
            ' repeatedly keeps each old one alive until it disposes that set itself.
            shainHoken = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員等級履歴</summary>
    Public Property NkyShainToukyuRirekiData() As NkyShainToukyuRirekiData
        Get
            Return shainToukyuRireki
        End Get
        Set(ByVal value As NkyShainToukyuRirekiData)
            shainToukyuRireki = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員加入履歴</summary>
    Public Property NkyShainKanyuRirekiData() As NkyShainKanyuRirekiData
        Get
            Return shainKanyuRireki
        End Get
        Set(ByVal value As NkyShainKanyuRirekiData)
            shainKanyuRireki = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員料率</summary>
    Public Property NkyShainRyoritsuData() As NkyShainRyoritsuData
        Get
            Return shainRyoritsu
        End Get
        Set(ByVal value As NkyShainRyoritsuData)
            ' The rate set is stored as given, and nothing here checks that its contents match the
            ' insurance or enrolment history sets.
            shainRyoritsu = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員住民税</summary>
    Public Property NkyShainJyuminzeiData() As NkyShainJyuminzeiData
        Get
            Return shainJyuminzei
        End Get
        Set(ByVal value As NkyShainJyuminzeiData)
            shainJyuminzei = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員通勤定期</summary>
    Public Property NkyShainTsukinTeikiData() As NkyShainTsukinTeikiData
        Get
            Return shainTsukinTeiki
        End Get
        Set(ByVal value As NkyShainTsukinTeikiData)
            ' The commuter pass set is held only by reference, so the same instance assigned to
            ' two of these objects would be disposed by both.
            shainTsukinTeiki = value
        End Set
    End Property
    ''' <summary>(年末調整用)社員振込口座</summary>
    Public Property NkyShainFurikomiKozaData() As NkyShainFurikomiKozaData
        Get
            Return shainFurikomiKoza
        End Get
        Set(ByVal value As NkyShainFurikomiKozaData)
            shainFurikomiKoza = value
        End Set
    End Property
    ''' <summary>(年末調整用)給与明細</summary>
    Public Property NkyKyuyoMeisaiData() As NkyKyuyoMeisaiData
        Get
            Return kyuyoMeisai
        End Get
        Set(ByVal value As NkyKyuyoMeisaiData)
            ' From here on, the properties expose the pay-slip sets, which are backed by fields
            ' without the shain prefix but are keyed in FindDataset by their full type names.
            kyuyoMeisai = value
        End Set
    End Property
    ''' <summary>(年末調整用)給与明細勤怠項目</summary>
    Public Property NkyKyuyoMeisaiKintaiData() As NkyKyuyoMeisaiKintaiData
        Get
            Return kyuyoMeisaiKintai
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKintaiData)
            ' The attendance items set sits beside the other pay-slip sets, but each one is stored
            ' and replaced independently of the others.
            kyuyoMeisaiKintai = value
        End Set
    End Property
    ''' <summary>(年末調整用)給与明細単価</summary>
    Public Property NkyKyuyoMeisaiTankaData() As NkyKyuyoMeisaiTankaData
        Get
            Return kyuyoMeisaiTanka
        End Get
        Set(ByVal value As NkyKyuyoMeisaiTankaData)
            kyuyoMeisaiTanka = value
        End Set
    End Property
    ''' <summary>(年末調整用)給与明細支給</summary>
    Public Property NkyKyuyoMeisaiShikyuData() As NkyKyuyoMeisaiShikyuData
        Get
            Return kyuyoMeisaiShikyu
        End Get
        Set(ByVal value As NkyKyuyoMeisaiShikyuData)
            kyuyoMeisaiShikyu = value
        End Set
    End Property
    ''' <summary>(年末調整用)給与明細控除</summary>
    Public Property NkyKyuyoMeisaiKojoData() As NkyKyuyoMeisaiKojoData
        Get
            Return kyuyoMeisaiKojo
        End Get
        Set(ByVal value As NkyKyuyoMeisaiKojoData)
            kyuyoMeisaiKojo = value
        End Set
    End Property
    ''' <summary>(年末調整用)給与明細その他</summary>
    Public Property NkyKyuyoMeisaiSonotaData() As NkyKyuyoMeisaiSonotaData
        Get
            Return kyuyoMeisaiSonota
        End Get
        Set(ByVal value As NkyKyuyoMeisaiSonotaData)
            ' The setter replaces only this field. Any rows tying it to the pay-slip header set
            ' are left as they were.
            kyuyoMeisaiSonota = value
        End Set
    End Property
    ''' <summary>(年末調整用)賞与明細</summary>
    Public Property NkyShoyoMeisaiData() As NkyShoyoMeisaiData
        Get
            Return shoyoMeisai
        End Get
        Set(ByVal value As NkyShoyoMeisaiData)
            ' From here on, the properties expose the bonus-slip sets, mirroring the pay-slip
            ' group above except that there is no attendance or unit-price set.
            shoyoMeisai = value
        End Set
    End Property
    ''' <summary>(年末調整用)賞与明細支給</summary>
    Public Property NkyShoyoMeisaiShikyuData() As NkyShoyoMeisaiShikyuData
        Get
            Return shoyoMeisaiShikyu
        End Get
        Set(ByVal value As NkyShoyoMeisaiShikyuData)
            shoyoMeisaiShikyu = value
        End Set
    End Property
    ''' <summary>(年末調整用)賞与明細控除</summary>
    Public Property NkyShoyoMeisaiKojoData() As NkyShoyoMeisaiKojoData
        Get
            Return shoyoMeisaiKojo
        End Get
        Set(ByVal value As NkyShoyoMeisaiKojoData)
            shoyoMeisaiKojo = value
        End Set
    End Property
    ''' <summary>(年末調整用)賞与明細その他</summary>
    Public Property NkyShoyoMeisaiSonotaData() As NkyShoyoMeisaiSonotaData
        Get
            Return shoyoMeisaiSonota
        End Get
        Set(ByVal value As NkyShoyoMeisaiSonotaData)
            ' This is the last of the bonus-slip setters. Replacing the set here also changes what
            ' the NkyShoyoMeisaiSonotaData key returns.
            shoyoMeisaiSonota = value
        End Set
    End Property
    ''' <summary>(年末調整用)社保算定</summary>
    Public Property NkyShahoSanteiData() As NkyShahoSanteiData
        Get
            ' Returns the social insurance calculation set, which is the final field in every
            ' list: the declarations, the FindDataset cases and the Dispose calls.
            Return shahoSantei
        End Get
        Set(ByVal value As NkyShahoSanteiData)
            ' The assignment takes effect for both FindDataset and Dispose immediately, because
            ' neither keeps its own copy of the reference.
            shahoSantei = value
        End Set
    End Property
#End Region
End Class
