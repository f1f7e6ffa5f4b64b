Imports System
Imports System.Runtime.InteropServices
Imports System.IO
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst
Imports Microsoft.Win32
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' Opens the default mail client's compose window through Simple MAPI with one attachment at
''' most, or starts the client by its registered open command.
''' </summary>
<ClassVersion("10.0.1")> Public Class MailUtil
    'Return codes
    Private Const SUCCESS_SUCCESS As Integer = 0
    ''' <summary>
    ''' These are Simple MAPI return codes. SendMail treats any nonzero code as failure.
    ''' </summary>
    Private Const MAPI_USER_ABORT As Integer = 1
    Private Const MAPI_E_USER_ABORT As Integer = 1
    Private Const MAPI_E_FAILURE As Integer = 2
    Private Const MAPI_E_LOGIN_FAILURE As Integer = 3
    Private Const MAPI_E_LOGON_FAILURE As Integer = 3
    Private Const MAPI_E_DISK_FULL As Integer = 4
    Private Const MAPI_E_INSUFFICIENT_MEMORY As Integer = 5
    Private Const MAPI_E_BLK_TOO_SMALL As Integer = 6
    Private Const MAPI_E_TOO_MANY_SESSIONS As Integer = 8
    Private Const MAPI_E_TOO_MANY_FILES As Integer = 9
    Private Const MAPI_E_TOO_MANY_RECIPIENTS As Integer = 10
    Private Const MAPI_E_ATTACHMENT_NOT_FOUND As Integer = 11
    Private Const MAPI_E_ATTACHMENT_OPEN_FAILURE As Integer = 12
    Private Const MAPI_E_ATTACHMENT_WRITE_FAILURE As Integer = 13
    Private Const MAPI_E_UNKNOWN_RECIPIENT As Integer = 14
    Private Const MAPI_E_BAD_RECIPTYPE As Integer = 15
    Private Const MAPI_E_NO_MESSAGES As Integer = 16
    Private Const MAPI_E_INVALID_MESSAGE As Integer = 17
    Private Const MAPI_E_TEXT_TOO_LARGE As Integer = 18
    Private Const MAPI_E_INVALID_SESSION As Integer = 19
    Private Const MAPI_E_TYPE_NOT_SUPPORTED As Integer = 20
    Private Const MAPI_E_AMBIGUOUS_RECIPIENT As Integer = 21
    Private Const MAPI_E_AMBIG_RECIP As Integer = 21
    Private Const MAPI_E_MESSAGE_IN_USE As Integer = 22
    Private Const MAPI_E_NETWORK_FAILURE As Integer = 23
    Private Const MAPI_E_INVALID_EDITFIELDS As Integer = 24
    Private Const MAPI_E_INVALID_RECIPS As Integer = 25
    Private Const MAPI_E_NOT_SUPPORTED As Integer = 26
    'Recipient class
    Private Const MAPI_ORIG As Integer = 0
    ''' <summary>
    ''' Recipient classes. SendMail uses MAPI_TO for Address and MAPI_CC for ccAddress.
    ''' </summary>
    Private Const MAPI_TO As Integer = 1
    Private Const MAPI_CC As Integer = 2
    Private Const MAPI_BCC As Integer = 3
    'Flags for logon (as User ID appears in the documentation)

    Private Const MAPI_LOGON_UI As Integer = 1
    Private Const MAPI_NEW_SESSION As Integer = 2
    'Flags for sending mail
    Private Const MAPI_DIALOG As Integer = 8
    Private Const MAPI_UNREAD_ONLY As Integer = 32
    Private Const MAPI_ENVELOPE_ONLY As Integer = 64
    Private Const MAPI_PEEK As Integer = 128
    Private Const MAPI_GUARANTEE_FIFO As Integer = 256
    Private Const MAPI_BODY_AS_FILE As Integer = 512
    Private Const MAPI_AB_NOMODIFY As Integer = 1024
    Private Const MAPI_SUPPRESS_ATTAch As Integer = 2048
    Private Const MAPI_FORCE_DOWNLOAD As Integer = 4096
    'OLE Attachment flag

    Private Const MAPI_OLE As Integer = 1
    Private Const MAPI_OLE_STATIC As Integer = 2

    ''' <summary>
    ''' MapiMessage is a class with sequential layout, so passing it ByVal sends a pointer to
    ''' the structure. Its strings marshal as ANSI.
    ''' </summary>
    <DllImport("MAPI32.DLL")> Public Shared Function MAPISendMail(ByVal sess As IntPtr, ByVal hwnd As IntPtr, ByVal message As MapiMessage, ByVal flg As Integer, ByVal rsv As Integer) As Integer
    End Function


    ''' <summary>
    ''' Returns False when MAPISendMail returns nonzero, including when the user cancels. Throws
    ''' Pap05MailException if the recipient or attachment memory cannot be built.
    ''' </summary>
    Public Function SendMail(ByVal Address As String, _
              ByVal Subject As String, _
              ByVal NoteText As String, _
              ByVal setFile As String, _
              Optional ByVal ccAddress As String = Nothing _
              ) As Boolean


        'Define a file dataobject to hold the file informaion
        Dim fileObject As MapiFileDesc

        Dim message As New MapiMessage()

        'Initialize the structure
        'Set subject, e-mail address, body and subject into the object
        message.subject = Subject
        message.noteText = NoteText
        message.messageType = ""

        'Add the new recipient objects
        Dim objRecip(2) As MapiRecipDesc

        'Create an object for the recipient class
        objRecip(0) = New MapiRecipDesc()

        'Set the recipient Type in this case MAPI_TO - primary recipient of this message
        objRecip(0).recipClass = MAPI_TO

        ' Set the recipient name, in this case leave it null

        objRecip(0).name = Nothing

        'Set the recipients email address.
        objRecip(0).address = Address

        ' Or evaluates both sides, but comparing Nothing with "" is True in VB, so Nothing and
        ' empty both mean no CC. The TO recipient is always entry 0.
        If ccAddress Is Nothing Or ccAddress = "" Then
            message.recipCount = 1
        Else
            message.recipCount = 2
            objRecip(1) = New MapiRecipDesc()
            objRecip(1).recipClass = MAPI_CC
            objRecip(1).name = Nothing
            objRecip(1).address = ccAddress
        End If
        '#Region "宛先アドレスをセット"
        'Create an unmanaged block of memory, the recipient structure is
        'just a pointer.

        'This will be released later in the sub, in another region -dealing with 
        'memory allocation
        Dim iLoop As Integer
        Dim iDimSize As Integer
        Dim iBuffAddress As IntPtr
        Dim lBuffer As Long

        ' Recipients are copied end to end into one unmanaged block. Entry iLoop sits at
        ' offset iLoop * iDimSize, which is the layout MAPI reads from recips.
        Try
            'For the Recipient structure get size of structure that is an object
            'The size of the structure is used to create the amount of unmanaged memory
            'that is required.
            iDimSize = Marshal.SizeOf(objRecip(0))

            ' Allocate the Unmanaged Memory

            iBuffAddress = Marshal.AllocHGlobal(message.recipCount * iDimSize)

            ' Move unmanaged memory block address to the recipient object
            ' Does not actually store information in the unmanaged block

            lBuffer = iBuffAddress.ToInt64()
            ' Copy each structure, i.e. each recipient into the block.


            For iLoop = 0 To message.recipCount - 1
                ' Copy contents of managed structure into the unmanaged block
                ' StructureToPtr requires the block handler, unmanaged block and a deletion flag

                ' Block handler
                ' Unmanaged block
                ' delete flag - is the false if the block is not cleared

                Marshal.StructureToPtr(objRecip(iLoop), New IntPtr(lBuffer), False)

                ' Move the pointer to to the next object
                lBuffer = lBuffer + iDimSize

            Next iLoop

            ' Set the recipient structure

            message.recips = iBuffAddress
        Catch ex As Exception
            Throw New Pap05MailException("宛先メールアドレスの設定に失敗しました。", ex)
        End Try
        '#End Region

        '#Region "添付ファイルをセット"

        Dim iBuffSizeF As Integer
        Dim iBuffAddressF As IntPtr

        ' Set no attachments and exit routine
        If setFile Is Nothing Or setFile = "" Then
            'No file attachments specified
            message.files = Nothing
            message.fileCount = 0
        Else
            ' MAPI shows name to the user and reads the file from path, so path must be the
            ' full file path.
            fileObject = New MapiFileDesc

            fileObject.name = Path.GetFileName(setFile)
            fileObject.path = setFile
            fileObject.position = -1

            Try
                ' Determine the amount of unmanaged memory required
                iBuffSizeF = Marshal.SizeOf(fileObject.GetType())

                'Allocate the unmanaged memory space
                iBuffAddressF = Marshal.AllocHGlobal(iBuffSizeF)

                'Copy the attachment into the unmanaged memory
                Marshal.StructureToPtr(fileObject, iBuffAddressF, False)

                'Set the number of files and the address of the first file
                message.files = iBuffAddressF
                ' Only one attachment is ever set, so files points to a single MapiFileDesc.
                message.fileCount = 1

            Catch ex As Exception
                Throw New Pap05MailException("添付ファイルの設定に失敗しました。", ex)
            End Try

            '#End Region
        End If


        '#Region "送信"
        ' call MAPISendMail - Simple Send If no dialog required
        ' Details required for simple send 
        '     Session ID
        '     Key value that defines interaction
        '     Return value
        Dim iRet As Integer

        ' No session or parent window is passed. MAPI_DIALOG makes the client show the message
        ' for the user to edit and send. This call is outside the Try blocks.
        iRet = MAPISendMail(Nothing, Nothing, message, MAPI_DIALOG, 0)
        '#Region "メモリ解放"

        'Release the allocated memory
        ' There are two types of memory that are allocated - file and recipient

        ' First release for recipients
        ' Check if the recipient's pointer is IntPrt.Zero - i.e. points nowhere
        Try


            ' DestroyStructure frees the strings that StructureToPtr allocated inside the
            ' block. It must run before FreeHGlobal, while the block is still valid. Errors
            ' during release are ignored, so the send result is still returned.
            If Not (message.recips.Equals(IntPtr.Zero)) Then
                'Clear recipients structure
                Dim Clean As Type = objRecip(0).GetType()
                Dim cleanSize As Integer = Marshal.SizeOf(objRecip(0))
                'Set cleaning buffer pointer to beginning of recipents structure

                Dim cleanBufferPtr As Long = message.recips.ToInt64()

                Dim iRip As Integer
                For iRip = 0 To message.recipCount - 1

                    'Obtain cleanBufferPtr parameter

                    Marshal.DestroyStructure(cleanBufferPtr, Clean)
                    ' The walk uses the same stride as the copy loop, so each entry is
                    ' destroyed once.
                    cleanBufferPtr = cleanBufferPtr + cleanSize
                Next iRip

                'Release pointer memory
                Marshal.FreeHGlobal(message.recips)
            End If
        Catch
        End Try

        'Release file attachment
        Try
            ' With no attachment, files stays IntPtr.Zero, and fileObject is never touched
            ' here.
            If Not (message.files.Equals(IntPtr.Zero)) Then
                Marshal.DestroyStructure(message.files, fileObject.GetType())
                Marshal.FreeHGlobal(message.files)
            End If
        Catch
        End Try

        '#End Region

        If iRet <> 0 Then
            ' MAPI_E_USER_ABORT (1) also lands here, so a cancelled dialog reads as failure.
            Return False
        End If
        '#End Region

        Return True

    End Function

    ''' <summary>
    ''' Without ExeFile, reads the default client name from HKLM SOFTWARE\Clients\Mail, then
    ''' runs that client's shell\open\command. Returns True or throws Pap05MailException and
    ''' never returns False.
    ''' </summary>
    Public Function MailExec(Optional ByVal ExeFile As String = Nothing) As Boolean

        If ExeFile Is Nothing Or ExeFile = "" Then
            Dim regKeyLM As RegistryKey = Registry.LocalMachine
            Dim regKey As RegistryKey
            Dim regKeyCmd As RegistryKey
            Dim rVal As Object
            Dim rKey As String
            Dim sValue As String

            'デフォルトメールクライアント名を取得
            Try
                regKey = regKeyLM.OpenSubKey("SOFTWARE\\Clients\\Mail", False)
                rVal = regKey.GetValue("")
                rKey = rVal
                ' Each key is closed and set to Nothing once used, so Finally closes only keys
                ' left open by an exception.
                regKey.Close()
                regKey = Nothing

                'メールクライアントの起動コマンドを取得
                regKeyCmd = regKeyLM.OpenSubKey("SOFTWARE\\Clients\\Mail\\" & rKey & "\\shell\\open\\command", False)

                ' OpenSubKey returns Nothing for a missing key, so the GetValue call fails and
                ' is wrapped as Pap05MailException.
                rVal = regKeyCmd.GetValue("")

                sValue = rVal

                regKeyCmd.Close()
                regKeyCmd = Nothing

                ExeFile = sValue

            Catch ex As Exception
                Throw New Pap05MailException("メールクライアントの情報を取得できませんでした。", ex)
            Finally
                If regKeyCmd IsNot Nothing Then
                    regKeyCmd.Close()
                End If

                If regKey IsNot Nothing Then
                    regKey.Close()
                End If

                If regKeyLM IsNot Nothing Then
                    regKeyLM.Close()
                End If
            End Try

        End If

        Try
            ' Shell parses the command string, so a registered command with quotes or
            ' arguments runs as written. It does not wait for the client.
            Shell(ExeFile, AppWinStyle.NormalFocus)
        Catch ex As Exception
            Throw New Pap05MailException("メールクライアントの起動に失敗しました。", ex)
        End Try

        Return True
    End Function

    'Message structure
    <StructLayout(LayoutKind.Sequential)> Public Class MapiMessage
        ''' <summary>
        ''' Field order must match the Simple MAPI MapiMessage structure. Sequential layout
        ''' keeps declaration order, so fields must not be reordered or inserted.
        ''' </summary>
        Public reserved As Integer
        Public subject As String
        Public noteText As String
        Public messageType As String
        Public dateReceived As String
        Public conversationID As String
        Public flags As Integer
        Public originator As IntPtr
        Public recipCount As Integer
        Public recips As IntPtr
        Public fileCount As Integer
        Public files As IntPtr
    End Class 'MapiMessage

    'Recipient structure
    <StructLayout(LayoutKind.Sequential)> Public Class MapiRecipDesc
        ''' <summary>
        ''' Field order must match the Simple MAPI MapiRecipDesc structure.
        ''' </summary>
        Public reserved As Integer
        Public recipClass As Integer
        Public name As String
        Public address As String
        Public eIDSize As Integer
        Public entryID As IntPtr
    End Class

    'Attachment structure
    <StructLayout(LayoutKind.Sequential)> Public Class MapiFileDesc
        ''' <summary>
        ''' Field order must match the Simple MAPI MapiFileDesc structure.
        ''' </summary>
        Public reserved As Integer
        Public flags As Integer
        Public position As Integer
        Public path As String
        Public name As String
        Public type As IntPtr
    End Class

  End Class
