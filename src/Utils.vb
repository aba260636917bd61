' Keystroke filters for text boxes that cancel characters not fitting a decimal or whole number,
' plus a printing helper that draws a string on a page, wrapping it into lines of at most LineLen
' characters. The key handlers read the typed character and set Handled to reject it. PrintString
' moves the caller's y_coord, passed by reference, to the last line it drew.
Option Explicit On

Module Utils

    Public Sub KeyPress_Decimal(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Purpose: prevent the user from typing in invalid data.
        If Not (Char.IsNumber(e.KeyChar)) Then
            If e.KeyChar <> ControlChars.Back Then
                If e.KeyChar <> "." Then
                    e.Handled = True
                End If
            End If
        End If
        ' Only one decimal point may be typed: a period is rejected when the sender's text already
        ' holds one.
        If e.KeyChar = "." And InStr(Sender.text, ".") > 0 Then
            e.Handled = True
        End If

    End Sub

    Public Sub KeyPress_Integer(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Anything except a digit or backspace is cancelled, so signs and periods cannot be typed.
        If Not (Char.IsNumber(e.KeyChar)) Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If

    End Sub

    Public Sub PrintString(ByVal e As System.Drawing.Printing.PrintPageEventArgs, _
                           ByVal strInput As String, _
                            ByVal font As System.Drawing.Font, _
                             ByVal x_coord As Short, _
                              ByRef y_coord As Short, _
                               ByVal LineLen As Short)

        Dim short_line As Short
        Dim start_point As Short
        Dim strLine As String
        Dim str_len As Short

        If Len(strInput) > LineLen Then
            short_line = LineLen
            str_len = Len(strInput)
            start_point = 1
            Do While str_len > 0
                ' With LineLen 10, "hello wonderful world" breaks after the spaces at 6 and 16,
                ' giving "hello ", "wonderful " and "world".
                If Mid(strInput, short_line, 1) = " " Or short_line = Len(strInput) Then
                    strLine = Mid(strInput, start_point, short_line - start_point + 1)
                Else
                    ' A stretch that holds no space is broken at the limit.
                    Do While Mid(strInput, short_line, 1) <> " " And short_line > start_point
                        short_line = short_line - 1
                    Loop
                    ' A stretch with no space back to start_point is cut at exactly LineLen
                    ' characters.
                    If Mid(strInput, short_line, 1) <> " " Then short_line = start_point + LineLen - 1
                    strLine = Mid(strInput, start_point, short_line - start_point + 1)
                End If
                e.Graphics.DrawString(strLine, font, Brushes.Black, x_coord, y_coord)
                str_len = str_len - Len(strLine)
                If str_len > 0 Then
                    ' Lines are spaced 20 units apart, and only between lines, so y_coord ends on
                    ' the last line.
                    y_coord = y_coord + 20
                End If
                start_point = short_line + 1
                ' The next candidate break lies LineLen past the last break, capped at the
                ' string's end.
                If short_line + LineLen < Len(strInput) Then
                    short_line = short_line + LineLen
                Else
                    short_line = Len(strInput)
                End If
            Loop
        Else
            e.Graphics.DrawString(strInput, font, Brushes.Black, x_coord, y_coord)
        End If

    End Sub
End Module
