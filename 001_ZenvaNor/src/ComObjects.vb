' CreateObject for a machine without COM. Microsoft.VisualBasic's Interaction.CreateObject can only
' start registered COM servers, and under Mono it throws "Cannot create ActiveX component." for any
' name, so CreateObject("Excel.Application") fails everywhere. This module sits in the root
' namespace, so the unqualified CreateObject calls of the program bind to it instead: it creates
' the class, among the program's loaded and referenced assemblies, whose ProgId attribute (or full
' type name) is the name asked for, and fails as the original does when there is none.
Imports System.Reflection
Imports System.Runtime.InteropServices

Public Module ComObjects

    Private ReadOnly Found_ As New Dictionary(Of String, Type)(StringComparer.OrdinalIgnoreCase)

    Public Function CreateObject(ProgId As String, Optional ServerName As String = "") As Object
        If ServerName <> "" Then Throw New Exception("Cannot create ActiveX component.")
        Dim found As Type = Nothing
        If Found_.TryGetValue(ProgId, found) Then Return Activator.CreateInstance(found)
        For Each asm As Assembly In ProgramAssemblies()
            If asm.GlobalAssemblyCache OrElse asm.IsDynamic Then Continue For
            Dim types As Type()
            Try
                types = asm.GetTypes()
            Catch ex As ReflectionTypeLoadException
                types = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
            End Try
            For Each t As Type In types
                If Not t.IsClass OrElse t.IsAbstract OrElse Not t.IsPublic Then Continue For
                Dim attr As ProgIdAttribute = CType(Attribute.GetCustomAttribute(t, GetType(ProgIdAttribute)), ProgIdAttribute)
                If (attr IsNot Nothing AndAlso String.Equals(attr.Value, ProgId, StringComparison.OrdinalIgnoreCase)) OrElse
                   String.Equals(t.FullName, ProgId, StringComparison.OrdinalIgnoreCase) Then
                    Found_(ProgId) = t
                    Return Activator.CreateInstance(t)
                End If
            Next
        Next
        Throw New Exception("Cannot create ActiveX component.")
    End Function

    ' The program's own assembly, the ones already loaded, and the ones it references (loading them).
    Private Function ProgramAssemblies() As List(Of Assembly)
        Dim list As New List(Of Assembly)(AppDomain.CurrentDomain.GetAssemblies())
        Dim main As Assembly = GetType(ComObjects).Assembly
        For Each ref As AssemblyName In main.GetReferencedAssemblies()
            If list.Any(Function(a) AssemblyName.ReferenceMatchesDefinition(ref, a.GetName())) Then Continue For
            Try
                list.Add(Assembly.Load(ref))
            Catch
            End Try
        Next
        Return list
    End Function

End Module
