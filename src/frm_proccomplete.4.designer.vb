Partial Class frm_proccomplete
#Region "Windows Form Designer generated code "
#End Region 
End Class
