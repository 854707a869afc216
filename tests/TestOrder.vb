Imports Xunit.Abstractions

<Assembly: TestCollectionOrderer("Tests.TestOrder", "Tests")>

''' <summary>
''' The test classes share one simulated bus and the Program part's shared forms, as the program does, so
''' they run in one fixed order (xunit's own order changes with the assembly's path).
''' </summary>
Public Class TestOrder
    Implements ITestCollectionOrderer

    Private Shared ReadOnly Order() As String = {"LorvoNiaTests", "SupervisorTests", "ProgramTests", "DiagnosticTests",
                                                 "ProgramFormsTests", "EditorTests", "ProgramConfigTests"}

    Public Function OrderTestCollections(ByVal collections As IEnumerable(Of ITestCollection)) As IEnumerable(Of ITestCollection) _
        Implements ITestCollectionOrderer.OrderTestCollections
        Return collections.OrderBy(Function(c) Array.FindIndex(Order, Function(n) c.DisplayName.EndsWith("." & n)))
    End Function
End Class
