''' <summary>
''' Declares the native entry points of TUSBKDIO.DLL for digital I/O devices addressed by ID, and
''' adds a helper that shows a status code as a message box. Each declared function returns a Short
''' code where 0 is TUSBKDIO_NO_ERROR. The read functions return their two bytes through ByRef
''' arguments. MainForm1 calls TUSBK16DIO_Load before any other call and TUSBK16DIO_Unload last.
''' </summary>
Module TUSBKDIO

    ''' <summary>
    ''' Valid IDs run from 0 to 15, and MainForm1 sizes its arrays and polling loop from this value.
    ''' </summary>
    Public Const TUSBKDIO_DEV_MAX As Short = 16
    Public Const TUSBKDIO_NO_ERROR As Short = 0

    Declare Function TUSBK16DIO_Dir Lib "TUSBKDIO.DLL" (ByVal Id As Short, ByVal Port As Byte,
                                               ByVal Direction As Byte) As Short
    Declare Function TUSBK16DIO_PortWrite Lib "TUSBKDIO.DLL" (ByVal Id As Short, ByVal Port As Byte,
                                            ByVal data As Byte) As Short
    Declare Function TUSBK16DIO_Write Lib "TUSBKDIO.DLL" (ByVal Id As Short, ByVal Data1 As Byte,
                                            ByVal Data2 As Byte) As Short
    ''' <summary>
    ''' The DLL writes Data1 and Data2 through ByRef, so callers must pass variables to receive the
    ''' two bytes.
    ''' </summary>
    Declare Function TUSBK16DIO_Read Lib "TUSBKDIO.DLL" (ByVal Id As Short, ByRef Data1 As Byte,
                                           ByRef Data2 As Byte) As Short
    Declare Function TUSBK16DIO_DirRead Lib "TUSBKDIO.DLL" (ByVal Id As Short, ByRef Dir1 As Byte,
                                           ByRef Dir2 As Byte) As Short
    Declare Function TUSBK16DIO_OutputRead Lib "TUSBKDIO.DLL" (ByVal Id As Short, ByRef Data1 As Byte,
                                           ByRef Data2 As Byte) As Short
    Declare Function TUSBK16DIO_Chk Lib "TUSBKDIO.DLL" (ByVal Id As Short) As Short
    Declare Sub TUSBK16DIO_Load Lib "TUSBKDIO.DLL" ()
    Declare Sub TUSBK16DIO_Unload Lib "TUSBKDIO.DLL" ()

    ''' <summary>
    ''' Maps known codes to fixed texts. For example, 6 shows the device-not-found message, while a
    ''' code such as 7 falls to Case Else.
    ''' </summary>
    Public Function TUSBK02AD_ErrorDisp(ByVal ErrCode As Short)
        Dim ErrMsg As String
        Select Case (ErrCode)
            Case 0
                ErrMsg = "正常に終了しました"
            Case 2
                ErrMsg = "ドライバが初期化されていません"
            Case 6
                ErrMsg = "デバイスが見つかりませんでした"
            Case 8
                ErrMsg = "パラメータエラー"
            Case 9
                ErrMsg = "USB通信エラー"
            Case Else
                ErrMsg = "不明なエラーです"
        End Select
        MsgBox(ErrMsg)
    End Function
End Module
