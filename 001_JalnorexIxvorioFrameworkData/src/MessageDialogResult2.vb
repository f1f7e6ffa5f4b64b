''' <summary>
''' カスタムボタン付きメッセージの結果
''' </summary>
Public Enum MessageDialogResult2
    None = 0
    Yes
    No
    Cancel
    Ignore
    Save
    Button1
    Button2
    Button3
    Button4
    CustomButton1
    CustomButton2
End Enum

''' <summary>
''' 顧問先の区分
''' </summary>
Public Enum Kubun
    MOTO = 0
    SAKI = 1
End Enum
