''' <summary>The forms and modules are shared, so no two tests run at once.</summary>
<CollectionDefinition("Forms", DisableParallelization:=True)>
Public Class FormsCollection
    Implements ICollectionFixture(Of FormsDisposal)
End Class

''' <summary>
''' Disposes the forms once the tests are done. Left to the finalizer when the test domain unloads,
''' a dialog that had an owner fails in Mono's drawing library and stops the runner.
''' </summary>
Public Class FormsDisposal
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim forms = GetType(mdlFormen).GetFields(BindingFlags.Public Or BindingFlags.Static).Select(Function(f) CType(f.GetValue(Nothing), Form))
        For Each form In forms.Concat(Application.OpenForms.Cast(Of Form)()).Distinct().ToList()
            form.Dispose()
        Next
    End Sub
End Class
