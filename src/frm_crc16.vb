''' <summary>
''' Computes a CRC-16 over the hex text in txt_message, starting from 0xFFFF and using the reflected
''' polynomial 0xA001, as Modbus does. btn_crc_Click reads the text two characters at a time and
''' XORs each byte into the register. It then shifts the register right eight times, appending every
''' intermediate value to crc_process. The result is shown low byte first in lbl_crc, and lbl_func
''' shows Module1.crc16 run on the same text for comparison.
''' </summary>
Public Class frm_crc16

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub btn_crc_Click(sender As Object, e As EventArgs) Handles btn_crc.Click
        '---------define variable -------------
        Dim message As String
        Dim message_size As Integer
        Dim byte_index As Integer
        Dim char2byte As String
        Dim byte_data As UInt16
        Dim crc16_high As UInt16
        Dim crc16_low As UInt16
        Dim carry As Boolean
        Dim crc16 As String

        Dim rotate_index As Byte
        Dim crc16_x1 As UInt16 = 65535 '0xFFFF unit 16
        Dim crc16_x2 As UInt16 = 40961 '0xA001

        crc_process.Text = ""
        message = txt_message.Text

        ' Integer conversion rounds half to even, so a 7-character input gives 4 and the last pair
        ' read is a single character.
        message_size = Len(message) / 2
        lbl_msg_lenght.Text = message_size
        '---------Loop through each byte in data-------------
        For byte_index = 1 To message_size * 2 Step +2

            char2byte = Mid(message, byte_index, 2)
            Try
                byte_data = Convert.ToInt32(char2byte, 16) '0x00EF to Int
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is ArgumentException
                ' Not a hex pair: log it and show no CRC rather than the last one.
                crc_process.Text = crc_process.Text + "not hex   " + char2byte + vbNewLine
                lbl_crc.Text = ""
                lbl_func.Text = ""
                Exit Sub
            End Try
            crc_process.Text = crc_process.Text + "msg byte  " + char2byte + vbNewLine
            crc16_x1 = crc16_x1 Xor byte_data
            crc_process.Text = crc_process.Text + "xor           " + Hex(crc16_x1) + vbNewLine
            For rotate_index = 1 To +8
                If (crc16_x1 And 1) Then
                    carry = True
                Else
                    carry = False
                End If
                If carry Then
                    ' Making the value even first keeps the division exact, so the register is
                    ' halved like a right shift; for example 0xFFFF becomes 0x7FFF, then XOR
                    ' 0xA001 gives 0xDFFE.
                    crc16_x1 = crc16_x1 - 1 ' /2 então subtrai 1 unidade (1,3,5,..)
                End If

                crc16_x1 = crc16_x1 / 2
                If (carry) Then
                    crc16_x1 = crc16_x1 Xor crc16_x2
                End If
                crc_process.Text = crc_process.Text & "rotate " & rotate_index & "   " & Hex(crc16_x1) & "   Carry:" & carry & vbNewLine
            Next
        Next
        crc16_high = Int((crc16_x1 And 65280) / 256)
        crc16_low = crc16_x1 And 255
        ' Bytes are swapped for display, so a register of 0x1234 shows as 3412.
        crc16 = Hex(crc16_low) + crc16_high.ToString("X2")
        lbl_crc.Text = crc16
        lbl_func.Text = Hex(Module1.crc16(txt_message.Text))
    End Sub

End Class
