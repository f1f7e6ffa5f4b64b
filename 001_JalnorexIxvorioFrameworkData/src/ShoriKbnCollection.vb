' Keeps processing-category records in an ArrayList and finds them by subsystem ID, comparing IDs
' case-insensitively through ToUpper. The default indexer returns the first match and never
' returns Nothing. On a miss it builds a fresh placeholder carrying the requested ID, all-default
' values and False flags. It stores that placeholder in the public skbn field and returns it
' without adding it to the list. Add accepts duplicates, so lookups see only the earliest of them.
Imports System
''' <summary>
''' 処理区分マスタの値を管理するためのClass
''' </summary>
''' <remarks></remarks>
Public Class ShoriKbnCollection
    Public m_ShoriKbnData As New ArrayList
    Public skbn As New ShoriKbnData

    ''' <summary>
    ''' 処理区分プロパティ
    ''' </summary>
    ''' <param name="id">処理区分ID</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property GetShoriKbnData(ByVal id As String) As ShoriKbnData
        Get
            Dim i As Integer
            For i = 0 To m_ShoriKbnData.Count - 1
                If id.ToUpper = DirectCast(m_ShoriKbnData(i), ShoriKbnData).SubSystemID.ToUpper Then
                    Return CType(m_ShoriKbnData(i), ShoriKbnData)
                End If
            Next i
            '検索してない場合
            skbn = New ShoriKbnData
            skbn.DataVersion = 0
            ' The literal #12:00:00 AM# has the date part 0001-01-01, so both bounds equal the
            ' default Date value.
            skbn.FromJigyoNendo = #12:00:00 AM#
            skbn.ToJigyoNendo = #12:00:00 AM#
            skbn.NaibuID = 0
            skbn.ShorijokyoKbn = False
            skbn.SubSystemID = id
            skbn.SubSystemUseFlg = False
            Return skbn
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return m_ShoriKbnData.Count
        End Get
    End Property

    Public Sub Add(ByVal dat As ShoriKbnData)
        m_ShoriKbnData.Add(dat)
    End Sub

    Public Sub Remove(ByVal id As String)
        Dim i As Integer

        ' Walks backwards so RemoveAt never shifts entries not yet visited. Every entry matching
        ' the ID is removed, including duplicates.
        For i = m_ShoriKbnData.Count - 1 To 0 Step -1
            If id.ToUpper = DirectCast(m_ShoriKbnData(i), ShoriKbnData).SubSystemID.ToUpper Then
                m_ShoriKbnData.RemoveAt(i)
            End If
        Next i
    End Sub
End Class
