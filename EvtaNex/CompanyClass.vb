Namespace ECR.DataModel.Models
    ' The company handed back by fn_instantiate_companyclass.
    Public Class CompanyClass
    End Class
End Namespace
