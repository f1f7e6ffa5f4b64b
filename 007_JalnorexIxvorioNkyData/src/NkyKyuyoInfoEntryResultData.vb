' Bundles the typed datasets that make up one entry result, together with three ID lists and an
' extra DataSet, in a single ResultData object. Each dataset field starts as an empty instance and
' is exposed through a read/write property. FindDataset lets callers fetch most of the same
' objects by a string key instead of through the properties. Dispose then releases every dataset
' field and ShainUpdateDs. Because the properties, FindDataset and Dispose all read the same
' fields, a replacement assigned through a setter is what the later lookups and disposal see.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("12.1.0")> _
Public Class NkyKyuyoInfoEntryResultData
    Inherits ResultData

    ''' <summary>
    ''' Every field is created with New, so each getter returns a usable empty dataset until a
    ''' setter stores another object or Nothing in its place.
    ''' </summary>
    Private nkyKyuyoKeisanShiki As New NkyKyuyoKeisanShikiData
    Private nkyKyuyoKintai As New NkyKyuyoKintaiData
    Private nkyKyuyoKoumokuZokusei As New NkyKyuyoKoumokuZokuseiData
    Private nkyKyuyoLayout As New NkyKyuyoLayoutData
    Private nkyKoyouKbn As New NkyKoyouKbnData
    Private nkyKyuyoKeisanTable As New NkyKyuyoKeisanTableData
    Private nkyKyuyoShikyu As New NkyKyuyoShikyuData
    Private nkyKyuyoTanka As New NkyKyuyoTankaData
    Private nkyKyuyoKojo As New NkyKyuyoKojoData
    Private nkyKyuyoKeisanUchiwake As New NkyKyuyoKeisanUchiwakeData
    Private nkyKyuyoSonota As New NkyKyuyoSonotaData
    Private nkyKyuyoYukyu As New NkyKyuyoYuukyuData
    Private nkyShainInfo As New NkyShainInfoData
    Private nkyKyuyoListLayout As New NkyKyuyoListLayoutData
    ''' <summary>
    ''' This is a second, separate instance of the same type as nkyKyuyoListLayout, so filling one
    ''' does not change the other. FindDataset has no key that returns it, so callers reach it only
    ''' through NkyKyuyoListLayoutGenponData.
    ''' </summary>
    Private nkyKyuyoListLayoutGenpon As New NkyKyuyoListLayoutData
    Private nkyBasicInfo As New NkyBasicInfoData
    Private nkyOutputStyle As New NkyOutputStyleData
    Private nkyJimushoInfo As New NkyJimushoInfoData

    ''' <summary>
    ''' Each setter only swaps the reference. The previous instance is not disposed here, and
    ''' Dispose later reaches only the object held at that time, so the old one must be released by
    ''' whoever replaces it.
    ''' </summary>
    Public Property NkyKyuyoKeisanShikiData() As NkyKyuyoKeisanShikiData
        Set(ByVal value As NkyKyuyoKeisanShikiData)
            nkyKyuyoKeisanShiki = value
        End Set
        Get
            Return nkyKyuyoKeisanShiki
        End Get
    End Property

    Public Property NkyKyuyoKintaiData() As NkyKyuyoKintaiData
        Set(ByVal value As NkyKyuyoKintaiData)
            nkyKyuyoKintai = value
        End Set
        Get
            Return nkyKyuyoKintai
        End Get
    End Property

    Public Property NkyKyuyoKoumokuZokuseiData() As NkyKyuyoKoumokuZokuseiData
        Set(ByVal value As NkyKyuyoKoumokuZokuseiData)
            nkyKyuyoKoumokuZokusei = value
        End Set
        Get
            Return nkyKyuyoKoumokuZokusei
        End Get
    End Property

    Public Property NkyKyuyoLayoutData() As NkyKyuyoLayoutData
        Set(ByVal value As NkyKyuyoLayoutData)
            nkyKyuyoLayout = value
        End Set
        Get
            Return nkyKyuyoLayout
        End Get
    End Property

    Public Property NkyKoyouKbnData() As NkyKoyouKbnData
        Set(ByVal value As NkyKoyouKbnData)
            nkyKoyouKbn = value
        End Set
        Get
            Return nkyKoyouKbn
        End Get
    End Property

    Public Property NkyKyuyoKeisanTableData() As NkyKyuyoKeisanTableData
        Set(ByVal value As NkyKyuyoKeisanTableData)
            nkyKyuyoKeisanTable = value
        End Set
        Get
            Return nkyKyuyoKeisanTable
        End Get
    End Property

    Public Property NkyKyuyoShikyuData() As NkyKyuyoShikyuData
        Set(ByVal value As NkyKyuyoShikyuData)
            nkyKyuyoShikyu = value
        End Set
        Get
            Return nkyKyuyoShikyu
        End Get
    End Property

    Public Property NkyKyuyoTankaData() As NkyKyuyoTankaData
        Set(ByVal value As NkyKyuyoTankaData)
            nkyKyuyoTanka = value
        End Set
        Get
            Return nkyKyuyoTanka
        End Get
    End Property

    Public Property NkyKyuyoKojoData() As NkyKyuyoKojoData
        Set(ByVal value As NkyKyuyoKojoData)
            nkyKyuyoKojo = value
        End Set
        Get
            Return nkyKyuyoKojo
        End Get
    End Property

    Public Property NkyKyuyoKeisanUchiwakeData() As NkyKyuyoKeisanUchiwakeData
        Set(ByVal value As NkyKyuyoKeisanUchiwakeData)
            nkyKyuyoKeisanUchiwake = value
        End Set
        Get
            Return nkyKyuyoKeisanUchiwake
        End Get
    End Property

    Public Property NkyKyuyoSonotaData() As NkyKyuyoSonotaData
        Set(ByVal value As NkyKyuyoSonotaData)
            nkyKyuyoSonota = value
        End Set
        Get
            Return nkyKyuyoSonota
        End Get
    End Property

    Public Property NkyKyuyoYuukyuData() As NkyKyuyoYuukyuData
        Set(ByVal value As NkyKyuyoYuukyuData)
            nkyKyuyoYukyu = value
        End Set
        Get
            Return nkyKyuyoYukyu
        End Get
    End Property

    Public Property NkyShainInfoData() As NkyShainInfoData
        Set(ByVal value As NkyShainInfoData)
            nkyShainInfo = value
        End Set
        Get
            Return nkyShainInfo
        End Get
    End Property

    Public Property NkyKyuyoListLayoutData() As NkyKyuyoListLayoutData
        Set(ByVal value As NkyKyuyoListLayoutData)
            nkyKyuyoListLayout = value
        End Set
        Get
            Return nkyKyuyoListLayout
        End Get
    End Property

    ''' <summary>
    ''' Shares the NkyKyuyoListLayoutData type with the property above but is backed by the separate
    ''' Genpon field.
    ''' </summary>
    Public Property NkyKyuyoListLayoutGenponData() As NkyKyuyoListLayoutData
        Set(ByVal value As NkyKyuyoListLayoutData)
            nkyKyuyoListLayoutGenpon = value
        End Set
        Get
            Return nkyKyuyoListLayoutGenpon
        End Get
    End Property


    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Set(ByVal value As NkyBasicInfoData)
            nkyBasicInfo = value
        End Set
        Get
            Return nkyBasicInfo
        End Get
    End Property

    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Set(ByVal value As NkyOutputStyleData)
            nkyOutputStyle = value
        End Set
        Get
            Return nkyOutputStyle
        End Get
    End Property

    Public Property NkyJimushoInfoData() As NkyJimushoInfoData
        Set(ByVal value As NkyJimushoInfoData)
            nkyJimushoInfo = value
        End Set
        Get
            Return nkyJimushoInfo
        End Get
    End Property

    ''' <summary>
    ''' These are untyped ArrayLists, so their elements come back as Object and callers must cast
    ''' them to whatever type they stored. Dispose does not touch these lists.
    ''' </summary>
    Private tankaKoumokuIDs As New ArrayList
    Public Property TankaKoumokuIDsArray() As ArrayList
        Set(ByVal value As ArrayList)
            tankaKoumokuIDs = value
        End Set
        Get
            Return tankaKoumokuIDs
        End Get
    End Property
    Private newKoumokuIDs As New ArrayList
    Public Property NewKoumokuIDsArray() As ArrayList
        Set(ByVal value As ArrayList)
            newKoumokuIDs = value
        End Set
        Get
            Return newKoumokuIDs
        End Get
    End Property
    Private KojoKoumokuIDs As New ArrayList
    Public Property KojoKoumokuIDsArray() As ArrayList
        Set(ByVal value As ArrayList)
            KojoKoumokuIDs = value
        End Set
        Get
            Return KojoKoumokuIDs
        End Get
    End Property

    ''' <summary>
    ''' This is a plain DataSet rather than a typed one, and FindDataset has no key for it. Dispose
    ''' still releases it.
    ''' </summary>
    Private _ShainUpdateDs As New DataSet
    Public Property ShainUpdateDs() As DataSet
        Set(ByVal Value As DataSet)
            _ShainUpdateDs = Value
        End Set
        Get
            Return _ShainUpdateDs
        End Get
    End Property

   
    ''' <summary>
    ''' Keys are the property type names written as literal strings. Each case returns the field's
    ''' current object, so it reflects any earlier setter call. For example, "NkyKyuyoTankaData"
    ''' returns whatever nkyKyuyoTanka holds now.
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet

        Select Case TypeDataSetId
            Case "NkyKyuyoKeisanShikiData"
                Return nkyKyuyoKeisanShiki

            Case "NkyKyuyoKintaiData"
                Return nkyKyuyoKintai

            Case "NkyKyuyoKoumokuZokuseiData"
                Return nkyKyuyoKoumokuZokusei

            Case "NkyKoyouKbnData"
                Return nkyKoyouKbn

            Case "NkyKyuyoShikyuData"
                Return nkyKyuyoShikyu

            Case "NkyKyuyoKeisanTableData"
                Return nkyKyuyoKeisanTable

            Case "NkyKyuyoTankaData"
                Return nkyKyuyoTanka

            Case "NkyKyuyoLayoutData"
                Return nkyKyuyoLayout

            Case "NkyKyuyoKojoData"
                Return nkyKyuyoKojo

            Case "NkyKyuyoKeisanUchiwakeData"
                Return nkyKyuyoKeisanUchiwake

            Case "NkyKyuyoSonotaData"
                Return nkyKyuyoSonota

            Case "NkyKyuyoYuukyuData"
                Return nkyKyuyoYukyu

            Case "NkyShainInfoData"
                Return nkyShainInfo

            Case "NkyKyuyoListLayoutData"
                Return nkyKyuyoListLayout

            Case "NkyBasicInfoData"
                Return nkyBasicInfo

            Case "NkyOutputStyleData"
                Return nkyOutputStyle

            Case "NkyJimushoInfoData"
                Return nkyJimushoInfo

        End Select
        ' Reached for any key without a case, including Nothing, an empty string and
        ' "NkyKyuyoListLayoutGenponData". Callers must therefore check for Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Calls Dispose on all eighteen dataset fields and then on ShainUpdateDs. Each call is made
    ''' directly on the stored object, so if a setter has left any of them as Nothing, a
    ''' NullReferenceException stops the sequence and the remaining datasets are not disposed.
    ''' </summary>
    Public Sub Dispose()
        Me.nkyKyuyoKeisanShiki.Dispose()
        Me.nkyKyuyoKintai.Dispose()
        Me.nkyKyuyoKoumokuZokusei.Dispose()
        Me.nkyKyuyoLayout.Dispose()
        Me.nkyKoyouKbn.Dispose()
        Me.nkyKyuyoKeisanTable.Dispose()
        Me.nkyKyuyoShikyu.Dispose()
        Me.nkyKyuyoTanka.Dispose()
        Me.nkyKyuyoKojo.Dispose()
        Me.nkyKyuyoKeisanUchiwake.Dispose()
        Me.nkyKyuyoSonota.Dispose()
        Me.nkyKyuyoYukyu.Dispose()
        Me.nkyShainInfo.Dispose()
        Me.nkyKyuyoListLayout.Dispose()
        Me.nkyKyuyoListLayoutGenpon.Dispose()
        Me.nkyBasicInfo.Dispose()
        Me.nkyOutputStyle.Dispose()
        Me.nkyJimushoInfo.Dispose()
        ' This goes through the property getter, so it disposes whichever DataSet was last
        ' assigned.
        Me.ShainUpdateDs.Dispose()
    End Sub

End Class
