Imports System.Reflection

''' <summary>
''' Runs every Public Shared Sub of the classes whose names end in "Tests", each on a fresh database,
''' and ends with the line "N passed, N failed". An argument runs only the tests whose names contain it.
''' </summary>
Public Module Runner
    <STAThread>
    Public Function Main(ByVal args() As String) As Integer
        Dim passed As Integer = 0
        Dim failed As Integer = 0
        For Each t As Type In GetType(Runner).Assembly.GetTypes().Where(Function(x) x.Name.EndsWith("Tests")).OrderBy(Function(x) x.Name)
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Public Or BindingFlags.Static Or BindingFlags.DeclaredOnly).Where(Function(x) x.ReturnType Is GetType(Void) AndAlso x.GetParameters().Length = 0)
                Dim name As String = t.Name & "." & m.Name
                If args.Length > 0 AndAlso Not name.Contains(args(0)) Then Continue For
                Try
                    Fixture.Reset()
                    m.Invoke(Nothing, Nothing)
                    Ui.Finish()
                    passed += 1
                    Console.WriteLine("PASS " & name)
                Catch ex As Exception
                    failed += 1
                    Dim inner As Exception = If(TypeOf ex Is TargetInvocationException, ex.InnerException, ex)
                    Console.WriteLine("FAIL " & name & ": " & inner.ToString())
                Finally
                    Ui.CloseAll()
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function
End Module
