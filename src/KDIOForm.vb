''' <summary>
''' Shows a panel for one 16-bit digital I/O device and keeps it in step with the hardware. SetId
''' binds the device number, reads port 2's direction and both ports' output latches, mirrors them
''' into the controls, then starts a 100 ms timer. Each tick checks the device and repaints the
''' High/Low labels of both ports from a fresh input read. Port 2's check boxes and direction
''' selectors write to the device as soon as they change. DOUTStatus keeps each port's last output
''' byte so that a single bit can be changed without rereading the port.
''' </summary>
Public Class KDIOForm
    Dim DevId As Integer
    ''' <summary>
    ''' DOUTStatus(0) is port 1's output byte and DOUTStatus(1) is port 2's; bit n of each matches
    ''' box n of P1OUT or P2OUT.
    ''' </summary>
    Dim DOUTStatus(1) As Byte
    Dim P1OUT() As System.Windows.Forms.CheckBox
    Dim P2OUT() As System.Windows.Forms.CheckBox
    Dim P1ST() As System.Windows.Forms.Label
    Dim P2ST() As System.Windows.Forms.Label

    'ID設定
    Public Sub SetId(ByVal Id As Short)
        Dim Ret As Integer
        Dim IOSEL1, IOSEL2 As Byte
        Dim I As Byte
        Dim Bit As Integer

        'デバイスID取得
        DevId = Id

        Me.Text = "ID = " & DevId & "  Panel"

        '入出力ポート設定値の取得
        Ret = TUSBK16DIO_DirRead(DevId, IOSEL1, IOSEL2)
        '戻り値が0以外であればエラーが発生している
        If Ret <> TUSBKDIO_NO_ERROR Then
            'エラー表示
            TUSBK02AD_ErrorDisp(Ret)
            '処理が正常に行われないので終了する
            Me.Close()
            Exit Sub
        End If
        'P2がCheck
        If IOSEL2 <> 0 Then
            P2IOSEL2.Checked = True
            'P1がCheck
        Else
            P2IOSEL1.Checked = True
        End If

        '出力ポート値の取得
        Ret = TUSBK16DIO_OutputRead(DevId, DOUTStatus(0), DOUTStatus(1))
        If Ret <> TUSBKDIO_NO_ERROR Then
            'エラー表示
            TUSBK02AD_ErrorDisp(Ret)
            '処理が正常に行われないので終了する
            Me.Close()
            Exit Sub
        End If

        ' Bit steps through 1, 2, 4 … 128, one per bit. For example, DOUTStatus(1) = &H05 checks
        ' P2OUT(0) and P2OUT(2); boxes for clear bits are left as they are, not unchecked.
        Bit = 1
        '出力ポートのステータス表示
        For I = 0 To 7
            If (DOUTStatus(0) And Bit) Then
                P1OUT(I).Checked = True
            End If
            If (DOUTStatus(1) And Bit) Then
                P2OUT(I).Checked = True
            End If
            Bit = Bit * 2
        Next

        'P1の各設定の状態を読む
        IoCheck()

        ' Polling starts only after both reads succeed. On an error the form has already closed
        ' above and the timer is never enabled.
        Timer1.Interval = 100
        Timer1.Enabled = True
    End Sub
    'フォームロード
    Private Sub KDIOForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SetId and IoCheck index these arrays, so this must run before SetId is called.
        ' Port 1 has no boxes on the form; these unshown ones hold SetId's copy of its latch bits.
        P1OUT = New System.Windows.Forms.CheckBox() {New CheckBox, New CheckBox, New CheckBox, New CheckBox, New CheckBox, New CheckBox, New CheckBox, New CheckBox}
        P2OUT = New System.Windows.Forms.CheckBox() {P2OUT0, P2OUT1, P2OUT2, P2OUT3, P2OUT4, P2OUT5, P2OUT6, P2OUT7}
        P1ST = New System.Windows.Forms.Label() {P1ST0, P1ST1, P1ST2, P1ST3, P1ST4, P1ST5, P1ST6, P1ST7}
        P2ST = New System.Windows.Forms.Label() {P2ST0, P2ST1, P2ST2, P2ST3, P2ST4, P2ST5, P2ST6, P2ST7}

    End Sub

    'P1/P2の状態
    Private Sub IoCheck()
        Dim P1Info As Byte
        Dim P2Info As Byte
        Dim Bit As Short
        Dim Ret As Short
        Dim I As Short

        ' One read returns the levels of both ports, bit n driving label n of each port.
        Ret = TUSBK16DIO_Read(DevId, P1Info, P2Info)
        Bit = 1
        'P1のステータス表示
        For I = 0 To 7
            'P1の状態表示
            If (P1Info And Bit) Then
                P1ST(I).Text = "High"
                P1ST(I).BackColor = System.Drawing.Color.OrangeRed
            Else
                P1ST(I).Text = "Low"
                P1ST(I).BackColor = System.Drawing.Color.LightSteelBlue
            End If
            'P2の状態表示
            If (P2Info And Bit) Then
                P2ST(I).Text = "High"
                P2ST(I).BackColor = System.Drawing.Color.OrangeRed
            Else
                P2ST(I).Text = "Low"
                P2ST(I).BackColor = System.Drawing.Color.LightSteelBlue
            End If
            Bit = Bit * 2
        Next
    End Sub

    'P1OUT設定変更
    Private Sub P1OUT_Changed(ByVal index As Integer)
        Dim Pattn As Byte
        Dim Ret As Short

        ' Index 3 gives 2^3 = 8. The index must be 0–7, or the conversion to Byte overflows.
        Pattn = CType(Math.Pow(2, index), Byte)

        If (P1OUT(index).CheckState) Then
            DOUTStatus(0) = DOUTStatus(0) Or Pattn
        Else
            ' Not Pattn keeps every other bit. For example, with &H0D and index 2, &H0D And &HFB
            ' gives &H09.
            DOUTStatus(0) = DOUTStatus(0) And (Not Pattn)
        End If

        ' The whole byte goes to port 0, so the other seven outputs are resent from DOUTStatus(0).
        Ret = TUSBK16DIO_PortWrite(DevId, 0, DOUTStatus(0))
        '戻り値が0以外であればエラーが発生している
        If Ret <> TUSBKDIO_NO_ERROR Then
            'エラー表示
            TUSBK02AD_ErrorDisp(Ret)
        End If
    End Sub

    'P2Inコントロールボタン
    Private Sub P2IOSEL1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2IOSEL1.CheckedChanged
        Dim Ret As Short
        ' Only the selector becoming checked writes. The one losing its check raises this event
        ' too, with Checked False, and does nothing. Port index 1 is P2, as in PortWrite, and
        ' value 0 here versus 1 in the other handler picks its direction.
        If (sender.Checked) Then
            Ret = TUSBK16DIO_Dir(DevId, 1, 0)
            If Ret <> TUSBKDIO_NO_ERROR Then
                TUSBK02AD_ErrorDisp(Ret)
            End If
        End If
    End Sub
    'P2Outコントロールボタン
    Private Sub P2IOSEL2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2IOSEL2.CheckedChanged
        Dim Ret As Short
        If (sender.Checked) Then
            Ret = TUSBK16DIO_Dir(DevId, 1, 1)
            If Ret <> TUSBKDIO_NO_ERROR Then
                TUSBK02AD_ErrorDisp(Ret)
            End If
        End If
    End Sub
    'P2OUT設定変更
    Private Sub P2OUT_Changed(ByVal index As Integer)
        Dim Pattn As Byte
        Dim Ret As Short

        Pattn = CType(Math.Pow(2, index), Byte)

        If (P2OUT(index).CheckState) Then
            DOUTStatus(1) = DOUTStatus(1) Or Pattn
        Else
            DOUTStatus(1) = DOUTStatus(1) And (Not Pattn)
        End If

        ' Port index 1 is P2; its full byte is written, so the unchanged bits are resent from
        ' DOUTStatus(1).
        Ret = TUSBK16DIO_PortWrite(DevId, 1, DOUTStatus(1))
        '戻り値が0以外であればエラーが発生している
        If Ret <> TUSBKDIO_NO_ERROR Then
            'エラー表示
            TUSBK02AD_ErrorDisp(Ret)
        End If
    End Sub

    'P2Out出力
    Private Sub P2OUT0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2OUT0.CheckedChanged
        ' Each box's handler passes its own bit number, so box n only ever touches bit n of
        ' DOUTStatus(1).
        P2OUT_Changed(0)
    End Sub
    Private Sub P2OUT1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2OUT1.CheckedChanged
        P2OUT_Changed(1)
    End Sub
    Private Sub P2OUT2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2OUT2.CheckedChanged
        P2OUT_Changed(2)
    End Sub
    Private Sub P2OUT3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2OUT3.CheckedChanged
        P2OUT_Changed(3)
    End Sub
    Private Sub P2OUT4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2OUT4.CheckedChanged
        P2OUT_Changed(4)
    End Sub
    Private Sub P2OUT5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2OUT5.CheckedChanged
        P2OUT_Changed(5)
    End Sub
    Private Sub P2OUT6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2OUT6.CheckedChanged
        P2OUT_Changed(6)
    End Sub
    Private Sub P2OUT7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles P2OUT7.CheckedChanged
        P2OUT_Changed(7)
    End Sub

    'タイマー
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Ret As Integer

        Ret = TUSBK16DIO_Chk(DevId)
        ' Any nonzero result hides the panel and skips the read. The timer stays enabled, so the
        ' check repeats every 100 ms while the panel is hidden.
        If Ret Then
            Me.Hide()
            Exit Sub
        End If
        'P1の各設定の状態を読む
        IoCheck()
    End Sub

    'ヘルプボタン１
    Private Sub HelpButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButton1.Click
        MessageBox.Show("T-LEARN01のSW動作により、TUSB-K16DIOの入力がHigh/Lowに切り替わり表示されます")
    End Sub
    'ヘルプボタン2
    Private Sub HelpButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpButton2.Click
        Dim A As String
        Dim B As String

        Dim C As String

        A = "出力選択の場合："
        A = A & "チェックボックス□のチェック無しでT-LEARN01の出力が"
        A = A & "　　　　　　　　　LOWとなりLEDが点灯します。チェック有りの場合出力が"
        A = A & "　　　　　　　　　HIGHでLEDが消灯します。"
        B = vbCrLf
        C = "入力選択の場合: 入力はHighとなります。"
        MessageBox.Show(A & B & C)
    End Sub
End Class
