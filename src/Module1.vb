Imports System.Convert

Module Module1

    ''' <summary>
    ''' Works over hex text at two digits per byte, starting from 0xFFFF and shifting right with
    ''' 0xA001 XORed in when a 1 bit drops out. Empty text returns 0xFFFF, and a non-hex pair throws
    ''' from Convert.ToInt32.
    ''' </summary>
    Function crc16(message As String) As Integer

        '---------define variable -------------
        Dim message_size As Integer
        Dim byte_index As Integer
        Dim char2byte As String
        Dim byte_data As UInt16
        Dim crc16_high As UInt16
        Dim crc16_low As UInt16
        Dim carry As Boolean
        Dim rotate_index As Byte
        '---------set up crc -------------
        Dim crc16_x1 As UInt16 = 65535 '0xFFFF unit 16
        Dim crc16_x2 As UInt16 = 40961 '0xA001

        ' Odd lengths round to even here, as on the form.
        message_size = Len(message) / 2
        '---------Loop through each byte in data-------------
        For byte_index = 1 To message_size * 2 Step +2
            '---------get cada byte e converter de char para byte-------------
            char2byte = Mid(message, byte_index, 2)
            byte_data = Convert.ToInt32(char2byte, 16) '0x00EF to Int
            '---------faz a operação EXOR com o x1 e message-------------
            crc16_x1 = crc16_x1 Xor byte_data


            '---------rotaciona os bytes 8 vezes para direita dividindo o resultado por 2-------------
            For rotate_index = 1 To +8
                If (crc16_x1 And 1) Then 'lsb = 1 then carry is 1
                    carry = True
                Else
                    carry = False
                End If

                If carry Then 'carry = 1
                    crc16_x1 = crc16_x1 - 1 ' /2 então subtrai 1 unidade (1,3,5,..)
                End If
                crc16_x1 = crc16_x1 / 2
                If (carry) Then 'carry = 1 then XOR
                    crc16_x1 = crc16_x1 Xor crc16_x2
                End If
            Next
        Next
        'usa variaveis intermediarias para não duplicar O byte
        crc16_high = Int((crc16_x1 And 65280) / 256)
        crc16_low = crc16_x1 And 255
        ' Bytes are swapped so Hex reads low byte first: a CRC of 0x1234 returns 0x3412.
        Return (crc16_low * 256) + crc16_high

    End Function

End Module
