' Delegati za Async pozive proksija LM2007UpdateWS (Reference.vb ih koristi, a nema ih).

Namespace lm.update.service

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetClientTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientTypeCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0")>  _
    Public Delegate Sub GetUpdateFileNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdateFileNameCompletedEventArgs)

End Namespace
