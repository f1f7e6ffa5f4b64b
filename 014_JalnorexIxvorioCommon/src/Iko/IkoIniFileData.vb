Imports Jalnorex.Ixvorio.Framework.Library

Namespace Iko.Data

    ''' <summary>
    ''' データ移行の設定ファイル (DataIko.ini, next to the program). The data migration screens read
    ''' from it the folder that the old salary program exports its CSV files to.
    ''' </summary>
    <ClassVersion("1.0.0")>
    Public Class IkoIniFileData

        Public Const IniFileName As String = "DataIko.ini"

        Private Shared ReadOnly m_DataIkoIni As New DataIkoIniSection(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, IniFileName))

        ''' <summary>The [DataIko] section of DataIko.ini.</summary>
        Public Shared ReadOnly Property DataIkoIni As DataIkoIniSection
            Get
                Return m_DataIkoIni
            End Get
        End Property

        Public Class DataIkoIniSection

            Public Const SectionName As String = "DataIko"
            Private ReadOnly m_Path As String

            Public Sub New(iniPath As String)
                m_Path = iniPath
            End Sub

            ''' <summary>Folder of the exported CSV files (key JalnorexOutDirectory, no trailing "\").
            ''' Default: the folder JalnorexOut next to the program.</summary>
            Public Function GetJalnorexOutDirectoryPath() As String
                Dim defaultPath As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JalnorexOut")
                Dim value As String = IniFileUtil.GetIni(SectionName, "JalnorexOutDirectory", defaultPath, m_Path)
                Return value.TrimEnd("\"c, "/"c)
            End Function

        End Class

    End Class

End Namespace
