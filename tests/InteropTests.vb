''' <summary>
''' The interop declarations that the image controls' data types go through.
''' </summary>
Public Class InteropTests
    ''' <summary>
    ''' A COM interface's vtable begins with its base interface's, so each member of the base stands
    ''' again in the derived interface, in the same slot. A coclass interface declares nothing: it
    ''' only names its class's interfaces.
    ''' </summary>
    <Test>
    Public Sub DerivedInterfacesKeepTheSlotsOfTheirBase()
        Dim moved As New List(Of String)
        Dim library = GetType(FVDATASLib.IFvRectangleGroup3).Assembly
        For Each derived In library.GetTypes().Where(Function(t) t.IsInterface AndAlso t.IsImport AndAlso t.GetMethods().Any())
            For Each base In derived.GetInterfaces().Where(Function(t) t.Assembly Is library)
                For Each member In base.GetMethods()
                    Dim again = derived.GetMethod(member.Name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly, Nothing, member.GetParameters().Select(Function(p) p.ParameterType).ToArray(), Nothing)
                    If again Is Nothing OrElse Runtime.InteropServices.Marshal.GetComSlotForMethodInfo(again) <> Runtime.InteropServices.Marshal.GetComSlotForMethodInfo(member) Then
                        moved.Add(derived.Name & "." & member.Name)
                    End If
                Next
            Next
        Next
        Assert.That(moved, Iz.Empty, String.Join(", ", moved))
    End Sub
End Class
