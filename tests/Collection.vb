''' <summary>The forms and modules are shared, so no two tests run at once.</summary>
<CollectionDefinition("Forms", DisableParallelization:=True)>
Public Class FormsCollection
End Class
