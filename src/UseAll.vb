Imports ADODB
''' <summary>
''' Values shared by the forms: the logged-in user and rights, the office, the document picked in a
''' list, and the id and name handed back by the pickers.
''' </summary>
Module UseAll
    Public RSC As New ADODB.Recordset
    Public MDServerName As String, MDDatabaName As String, MDServerUser As String, MDServerPassword As String
    Public VSysError As Boolean
    Public MD_SEC As String = "", MD_SECs As String = "", MDSE As String = ""
    Public EditActive As Boolean, Apimage As Boolean
    Public MD_B As String = "", MD_Run As String = "", MD_DAY As String = ""
    Public SaleID As String = "", SaleID2 As String = ""
    Public MDSuppID As String = "", MDSuppNm As String = ""
    Public MDSuppID1 As String = "", MDSuppNm1 As String = ""
    Public MDSuppID2 As String = "", MDSuppNm2 As String = ""
    Public Sub_office As String = "", Sub_office_Tel As String = "", Sub_office_Fax As String = "", Sub_office_Email As String = ""
    Public MUserID As String = "", MUserName As String = "", Mpermiss As String = "", MPws As String = ""
    Public ADD As String = "", EDT As String = "", DEL As String = ""
    Public UserID As String = "", UserNames As String = "", mNodeNm As String = ""
End Module
