' Rebuilds plain text from tEnc when OK is clicked, copying ordinary characters and turning each
' %XX pair into the character with that hex code. On the first malformed escape it stops, shows a
' message and selects the offending character in tEnc, leaving tDec unchanged.
Partial Public Class RD

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Const EncodedChars As String = " 24 26 2B 2C 2F 3A 3B 3D 3F 40 20 22 3C 3E 23 25 7B 7D 7C 5C 5E 7E 5B 5D 60 "
    Const HexDigits As String = "0123456789ABCDEF"


    Private Sub bDeCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bDeCode.Click

        Dim Decoded As String, i As Integer, Cancelled As Boolean = False

        i = 1
        While i <= Len(tEnc.Text) And Not Cancelled

            If Mid(tEnc.Text, i, 1) = "%" Then

                ' Mid is 1-based, so a % needs two characters after it.
                If Len(tEnc.Text) - i < 2 Then  'not enough digits after %
                    MsgBox("Encoding symbol with insufficient digits", MsgBoxStyle.Exclamation, "At the highlighted position...")
                    Cancelled = True
                    Exit While
                End If

                i = i + 1
                ' UCase lets lowercase digits pass. i now sits on the first digit, so an error
                ' points at it.
                If InStr(HexDigits, UCase(Mid(tEnc.Text, i, 1))) = 0 Then  'first digit is bad
                    MsgBox("Invalid Hex Digit", MsgBoxStyle.Exclamation, "At the highlighted position...")
                    Cancelled = True
                    Exit While
                End If
                If InStr(HexDigits, UCase(Mid(tEnc.Text, i + 1, 1))) = 0 Then  'second digit is bad
                    ' Moves i onto the second digit so that digit is the one highlighted.
                    i = i + 1
                    MsgBox("Invalid Hex Digit", MsgBoxStyle.Exclamation, "At the highlighted position...")
                    Cancelled = True
                    Exit While
                End If

                ' For "%41", Val("&H41") is 65 and Chr(65) is "A".
                Decoded = Decoded & Chr(CInt(Val("&H" & Mid(tEnc.Text, i, 2))))
                i = i + 2
            Else
                Decoded = Decoded & Mid(tEnc.Text, i, 1)
                i = i + 1
            End If
        End While

        If Cancelled Then
            ' i counts from 1 but SelectionStart counts from 0, hence i - 1.
            tEnc.SelectionStart = i - 1
            tEnc.SelectionLength = 1
            tEnc.Focus()
        Else
            tDec.Text = Decoded
            tDec.SelectAll()
        End If
    End Sub

    Private Sub bExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bExit.Click
        End
    End Sub

    Private Sub tEnc_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tEnc.DoubleClick
        tEnc.SelectAll()
        tEnc.Copy()
    End Sub

    Private Sub tDec_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tDec.DoubleClick
        tDec.SelectAll()
        tDec.Copy()
    End Sub

    Private Sub pLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pLogo.Click
        If TopMost = False Then
            TopMost = True
        ElseIf TopMost = True Then
            TopMost = False
        End If
    End Sub

    <STAThread()> _
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Application.Run(New RD)
    End Sub
End Class
