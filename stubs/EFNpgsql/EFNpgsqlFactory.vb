' Stand-in: the provider factory that Entity Framework (System.Data.Entity) finds under the
' invariant name "EFNpgsql"; connections, commands and parameters are Npgsql's.
Public NotInheritable Class EFNpgsqlFactory
    Inherits DbProviderFactory
    Implements IServiceProvider

    Public Shared ReadOnly Instance As New EFNpgsqlFactory

    Shared Sub New()
        ' Mono's System.Data.Entity lacks the XSD schemas that EF reads its metadata with;
        ' EntityFramework.dll (NuGet's EntityFramework 6.4.4) carries them under the same names.
        AddHandler AppDomain.CurrentDomain.ResourceResolve,
            Function(sender, args) Reflection.Assembly.Load("EntityFramework, Version=6.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089")
    End Sub

    Public Overrides Function CreateConnection() As DbConnection
        Return New NpgsqlConnection
    End Function

    Public Overrides Function CreateCommand() As DbCommand
        Return New NpgsqlCommand
    End Function

    Public Overrides Function CreateParameter() As DbParameter
        Return New NpgsqlParameter
    End Function

    Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
        Return If(serviceType Is GetType(DbProviderServices), EFNpgsqlServices.Instance, Nothing)
    End Function
End Class
