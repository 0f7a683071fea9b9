''' <summary>
''' Counts letter frequencies in the input text and shifts letters by a key to produce lowercase
''' output. The analysis button resets a 26-row grid (letters A to Z, counts zero) and then tallies
''' each letter of the input into it. The decode button writes a shifted lowercase string to the
''' output box. Both handlers stop early on empty input or on input longer than 32767 characters.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'CBkeyの初期値を0に
        Me.CBKey.Text = "0"
    End Sub

    'DGridViewFreqの初期化
    Public Sub InitGridViewFreq()
        'すべての行を削除
        DGridViewFreq.Rows.Clear()
        'A ～ Zまでの行を作成
        For i = 1 To 26 Step 1
            DGridViewFreq.Rows.Add()
            ' Chr(64 + i) gives "A" for i = 1 through "Z" for i = 26, so row 0 holds A;
            ' AnalysisCore depends on this row order.
            DGridViewFreq.Item(0, i - 1).Value = Chr(64 + i)
            DGridViewFreq.Item(1, i - 1).Value = 0
        Next
    End Sub

    '頻度解析コアルーチン
    '入力:文字列長
    Public Sub AnalysisCore(LenInput As Integer)
        Dim LenInputCount As Integer
        LenInputCount = 0
        'DGridViewFreq[1,？] → ？に対応する文字を1つ増やす
        Do While LenInput > 0
            ' LenInputCount walks forward through the text while LenInput counts down to zero.
            Dim CharTarget As Char = Me.TBInput.Text.Chars(LenInputCount)
            '大文字
            If Char.IsUpper(CharTarget) = True AndAlso CharTarget <= "Z"c Then
                Me.DGridViewFreq.Item(1, Asc(CharTarget) - 65).Value += 1
                '小文字
            ElseIf Char.IsLower(CharTarget) = True AndAlso CharTarget <= "z"c Then
                ' Lowercase letters land in the same row as their uppercase form, so "c" and "C"
                ' both add to row 2.
                Me.DGridViewFreq.Item(1, Asc(CharTarget) - 97).Value += 1
            End If
            LenInputCount += 1
            LenInput -= 1
        Loop
    End Sub

    '「頻度解析」ボタン押下時アクションメソッド
    Private Sub BAnalysisStart_Click(sender As Object, e As EventArgs) Handles BAnalysisStart.Click
        '入力欄空時には早期リターン
        If TBInput.Text = "" Then
            Exit Sub
        End If

        '文字数カウント
        Dim LenInput As Integer
        LenInput = Len(Me.TBInput.Text)

        '文字数が32767を超える場合にはリターン
        If LenInput > 32767 Then
            Exit Sub
        End If

        '頻度解析用のGridViewの初期化
        InitGridViewFreq()

        '頻度解析コアルーチン呼び出し
        AnalysisCore(LenInput)
    End Sub

    '「クリア」ボタン押下時アクションメソッド
    Private Sub BClear_Click(sender As Object, e As EventArgs) Handles BClear.Click
        '入力欄のクリア
        TBInput.Text = ""
        '頻度解析用のGridViewの初期化
        InitGridViewFreq()
        'keyのクリア
        Me.CBKey.Text = "0"
        '解読文出力欄のクリア
        Me.TBOutput.Text = ""
        Exit Sub
    End Sub

    '復号化コアルーチン
    '入力:文字列長
    Public Sub TransCore(LenInput As Integer)
        Dim LenInputCount As Integer
        LenInputCount = 0
        Dim CharTarget As Char
        Dim CharCode As Integer
        Dim ans As New Text.StringBuilder
        While LenInput > 0
            CharTarget = Me.TBInput.Text.Chars(LenInputCount)

            'CharCodeを復号化
            '大文字
            If Char.IsUpper(CharTarget) = True AndAlso CharTarget <= "Z"c Then
                ' The key text is converted to a number implicitly. The result is a 1-based letter
                ' position plus the key, so with key 0 "A" becomes 1 and decodes to "a".
                CharCode = Asc(CharTarget) - 65 + 1 + CBKey.Text

                '小文字
            ElseIf Char.IsLower(CharTarget) = True AndAlso CharTarget <= "z"c Then
                CharCode = Asc(CharTarget) - 97 + 1 + CBKey.Text
            Else
                ' -1 marks anything but A to Z and a to z, which is dropped from the output rather than copied.
                CharCode = -1
            End If
            'a～zを逸脱する時,26を減じ循環
            If CharCode > 26 Then
                ' Only one wrap is applied: with key 3, "Z" gives 26 + 3 = 29, which becomes 3,
                ' that is "c".
                CharCode = CharCode - 26
            End If
            '復号文を生成
            If CharCode > -1 Then
                ' Adding 96 maps positions 1 to 26 back to "a" through "z".
                ans.Append(Chr(CharCode + 97 - 1))
            End If
            LenInputCount += 1
            LenInput -= 1
        End While
        '解読文の生成
        Me.TBOutput.Text = ans.ToString
    End Sub

    '「復号」ボタン押下時アクションメソッド
    Private Sub BTransStart_Click(sender As Object, e As EventArgs) Handles BTransStart.Click
        '入力欄空時には早期リターン
        If TBInput.Text = "" Then
            Exit Sub
        End If

        '文字数カウント
        Dim LenInput As Integer
        LenInput = Len(Me.TBInput.Text)

        '文字数が32767を超える場合にはリターン
        If LenInput > 32767 Then
            Exit Sub
        End If
        '解読文出力欄の初期化
        Me.TBOutput.Text = ""

        '復号化
        TransCore(LenInput)

        Exit Sub
    End Sub
    '解読文出力欄のクリック時アクションメソッド
    Private Sub TBOutput_Click(sender As Object, e As EventArgs) Handles TBOutput.Click
        'クリップボードに格納
        If Me.TBOutput.Text <> "" Then
            Clipboard.SetText(Me.TBOutput.Text)
        End If
    End Sub
End Class
