Public Class FrmPreview

End Class
