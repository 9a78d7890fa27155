''' <summary>
''' Receivers of incoming documents (AP_PersRec): the list of Frm_PersRec_Out, on its own table.
''' </summary>
Public Class Frm_PersRec
    Inherits Frm_PersRec_Out

    Public Sub New()
        Tbl = "AP_PersRec" : Hd = "ຊື່ຜູ່ຮັບເອກກະສານ"
        Text = "ລາຍການຜູ່ຮັບເອກກະສານ" : Label2.Text = Text : Label16.Text = Hd & ":"
    End Sub
End Class
