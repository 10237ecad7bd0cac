''' <summary>
''' Polls every device ID from 0 to TUSBKDIO_DEV_MAX - 1 twice a second and opens that ID's KDIOForm
''' when the DLL's check call reports success for it. DevStatus records which IDs already have a
''' panel, so a present device is not reopened on each tick. When a panel is hidden, its flag is
''' cleared and the next tick may show it again. The DLL is loaded before the timer starts and
''' unloaded only after the timer stops.
''' </summary>
Public Class MainForm1
    ''' <summary>
    ''' One flag per device ID, true from the moment its panel is opened until that panel is seen
    ''' hidden.
    ''' </summary>
    Dim DevStatus(TUSBKDIO_DEV_MAX - 1) As Boolean
    Dim IdDevForm(TUSBKDIO_DEV_MAX - 1) As KDIOForm

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TUSBK16DIO_Load()
        '一度デバイスを認識したか判断するフラグの初期化
        For Id As Integer = 0 To (TUSBKDIO_DEV_MAX - 1)
            '認識フラグをFALSEにする
            DevStatus(Id) = False
            'フォームをデバイス数分用意する
            IdDevForm(Id) = New KDIOForm()
        Next

        'チェックタイマーの起動
        Timer1.Interval = 500
        Timer1.Enabled = True
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'チェックタイマーの停止
        Timer1.Enabled = False
        'フォームの終了処理
        For Id As Integer = 0 To (TUSBKDIO_DEV_MAX - 1)
            IdDevForm(Id) = Nothing
        Next
        TUSBK16DIO_Unload()
    End Sub

    Private Sub OpenPanel(ByVal Id As Short)
        '接続された回数毎に起動する手続き
        'デバイス操作用フォームの起動
        IdDevForm(Id).Show()
        IdDevForm(Id).SetId(Id)
        'デバイス認識済みフラグをTRUEに
        DevStatus(Id) = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'USBデータの存在するか総て見に行く
        For Id As Short = 0 To (TUSBKDIO_DEV_MAX - 1)
            ' An ID with no panel is checked through the DLL, and a return of TUSBKDIO_NO_ERROR
            ' opens its panel.
            If (DevStatus(Id) = False) Then
                If (TUSBK16DIO_Chk(Id) = TUSBKDIO_NO_ERROR) Then
                    'デバイス操作用フォームの起動
                    OpenPanel(Id)
                End If
            Else
                ' A hidden panel resets its flag, so the same form instance is shown again when a
                ' later check succeeds.
                If (IdDevForm(Id).Visible = False) Then
                    DevStatus(Id) = False
                End If
            End If
        Next
    End Sub


    Private Sub EndBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndBtn.Click
        Me.Close()
    End Sub

End Class
