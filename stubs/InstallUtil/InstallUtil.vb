' Stand-in for .NET's InstallUtil host, which Mono lacks (its own cannot pass parameters):
'   InstallUtil [/u] [/name=value...] assembly
' Loads the assembly, creates each RunInstaller(True) type, gives it a Context holding the
' /name=value arguments and calls Install with a new Hashtable, or with /u Uninstall.
Imports System.Collections
Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.Reflection

Module InstallUtil

    Function Main(ByVal args As String()) As Integer
        Dim uninstall As Boolean = False
        Dim context As New InstallContext()
        Dim assemblyPath As String = Nothing
        For Each arg As String In args
            If arg = "/u" Then
                uninstall = True
            ElseIf arg.StartsWith("/") Then
                Dim pair As String() = arg.Substring(1).Split(New Char() {"="c}, 2)
                context.Parameters(pair(0)) = If(pair.Length = 2, pair(1), "")
            Else
                assemblyPath = arg
            End If
        Next
        If assemblyPath Is Nothing Then
            Console.Error.WriteLine("usage: InstallUtil [/u] [/name=value...] assembly")
            Return 1
        End If

        For Each type As Type In Assembly.LoadFrom(assemblyPath).GetTypes()
            Dim attribute As RunInstallerAttribute = CType(System.Attribute.GetCustomAttribute(type, GetType(RunInstallerAttribute)), RunInstallerAttribute)
            If attribute Is Nothing OrElse Not attribute.RunInstaller Then Continue For
            Dim installer As Installer = CType(Activator.CreateInstance(type), Installer)
            installer.Context = context
            If uninstall Then
                installer.Uninstall(New Hashtable())
            Else
                installer.Install(New Hashtable())
            End If
            Console.WriteLine(type.FullName & If(uninstall, ": uninstalled", ": installed"))
        Next
        Return 0
    End Function

End Module
