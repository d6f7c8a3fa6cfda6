Partial Public Class CGXML
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub RegistrationXEntityRowChangeEventHandler(ByVal sender As Object, ByVal e As RegistrationXEntityRowChangeEvent)
End Class
