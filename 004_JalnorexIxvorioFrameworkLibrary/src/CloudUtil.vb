Imports System.IO

''' <summary>
''' クラウド利用時のファイル取得。クラウド側のファイル(パスで指定)を、この PC の一時フォルダ
''' %TEMP%\JalnorexSoftware\ePAP\Cloud\ にダウンロードして使う。
''' </summary>
Public Class CloudUtil

    ''' <summary>クラウド側にファイルがあるか</summary>
    Public Function CloudFileExists(ByVal cloudPath As String) As Boolean
        ' Only a File.Exists check on the given path; a path that cannot be reached or read
        ' returns False instead of throwing.
        Return File.Exists(cloudPath)
    End Function

    ''' <summary>クラウド側のファイルを一時フォルダにコピーし、そのパスを返す。</summary>
    Public Function FileDownload(ByVal cloudPath As String) As String
        ' Files of the same name from different cloud folders get the same local path, and
        ' overwrite True lets the later copy replace the earlier one.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "JalnorexSoftware", "ePAP", "Cloud")
        Directory.CreateDirectory(folder)
        Dim localPath As String = Path.Combine(folder, Path.GetFileName(cloudPath))
        File.Copy(cloudPath, localPath, True)
        Return localPath
    End Function

End Class
