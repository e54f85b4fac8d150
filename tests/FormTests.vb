Imports Xunit

' Both tests touch Windows Forms, so they share one class and run one after the other.
Public Class FormTests

    Private Class Startup
        Inherits Global.crc16.My.MyApplication

        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartOpensCrcWindow()
        Dim form = New Startup().CreateMainForm()
        Assert.IsType(Of Global.crc16.frm_crc16)(form)
        Assert.Equal("crc16 example", form.Text)
    End Sub

    <Fact>
    Public Sub FindCrcShowsAllResults()
        Using form As New Global.crc16.frm_crc16()
            form.Show()
            form.txt_message.Text = "FF"
            form.btn_crc.PerformClick()
            ' Text that is not hex is logged and shows no CRC, not FF00 from the last click.
            form.txt_message.Text = "11G3"
            form.btn_crc.PerformClick()
            Assert.Equal("", form.lbl_crc.Text & form.lbl_func.Text)
            Assert.EndsWith("not hex   G3", form.crc_process.Text.TrimEnd())
            ' The high byte 0A keeps its leading zero.
            form.txt_message.Text = "010300000001"
            form.btn_crc.PerformClick()

            Assert.Equal("6", form.lbl_msg_lenght.Text)
            Assert.Equal("840A", form.lbl_crc.Text)
            Assert.Equal("840A", form.lbl_func.Text)
            ' Ten lines a byte, and only this click's.
            Dim log = form.crc_process.Lines.Where(Function(line) line <> "").ToArray()
            Assert.Equal(60, log.Length)
            Assert.Equal("msg byte  01", log(0))
            Assert.StartsWith("rotate 8   A84 ", log(59))
        End Using
    End Sub

End Class
