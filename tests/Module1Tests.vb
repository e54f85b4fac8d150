Imports Xunit

Public Class Module1Tests

    <Fact>
    Public Sub Crc16FollowsModbusRules()
        Assert.Equal(&H7687, Global.crc16.Module1.crc16("1103006B0003"))
        ' Empty input yields FFFF, the Modbus CRC-16 starting register, since no byte is folded
        ' in.
        Assert.Equal(&HFFFF, Global.crc16.Module1.crc16(""))
        ' Five digits round down to two whole bytes.
        Assert.Equal(Global.crc16.Module1.crc16("1103"), Global.crc16.Module1.crc16("11030"))
        ' The form logs non-hex text, but this function lets the FormatException reach its caller.
        Assert.Throws(Of FormatException)(Function() Global.crc16.Module1.crc16("11G3"))
    End Sub

End Class
