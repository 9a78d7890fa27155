''' <summary>
''' Fits APMAIN's menu to the rights read at login. The system items (office information, users,
''' backup, connection settings, departments) are for Permiss "Admin" only; the lookup lists of
''' ເກັບກຳຂໍ້ມູນ, where entries are added, need isAdd = 1 (or Admin). Editing and deleting (isEdt,
''' isDel) are checked by the list forms themselves.
''' </summary>
Module MuHideMenu
    Public Sub HideMenu()
        Dim isAdmin As Boolean = (Mpermiss = "Admin")
        With APMAIN
            For Each item As ToolStripItem In New ToolStripItem() {.NewToolStripMenuItem, .MenuItemUser, .ToolStripSeparator3, _
                    .ToolStripMenuItem1, .ToolStripSeparator5, .ConnectDataBaseToolStripMenuItem, .ລາຍການພະແນກToolStripMenuItem}
                item.Visible = isAdmin
            Next
            For Each item As ToolStripItem In New ToolStripItem() {.ToolStripSeparator4, .ລາຍການເອກະສານToolStripMenuItem, .ToolStripSeparator6, _
                    .ລາຍການອງກອນຜແຕງເອກະສານToolStripMenuItem, .ລາຍການບອນນຳສງເອກະສານToolStripMenuItem, .ToolStripSeparator7, _
                    .ລາຍການສະຖານທເກບມຽນສຳນວນToolStripMenuItem1, .ບດສຳນວນເອກະສານToolStripMenuItem, .ລາຍການຜຮບເອກກະສານToolStripMenuItem, .ລາຍການຜເຊນເອກກະສານToolStripMenuItem}
                item.Visible = isAdmin Or ADD = "1"
            Next
        End With
    End Sub
End Module
