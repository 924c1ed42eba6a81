' Stand-in: Entity Framework provider services for PostgreSQL: the provider manifest and
' the commands that SqlGenerator writes from EF's command trees.
Public NotInheritable Class EFNpgsqlServices
    Inherits DbProviderServices

    Public Shared ReadOnly Instance As New EFNpgsqlServices

    Protected Overrides Function CreateDbCommandDefinition(manifest As DbProviderManifest, commandTree As DbCommandTree) As DbCommandDefinition
        Dim command As New NpgsqlCommand
        command.CommandText = New SqlGenerator(manifest, command).Generate(commandTree)
        For Each p In commandTree.Parameters
            command.Parameters.Add(New NpgsqlParameter(p.Key, EFNpgsqlManifest.DbTypeOf(p.Value)))
        Next
        Return CreateCommandDefinition(command)
    End Function

    Protected Overrides Function GetDbProviderManifestToken(connection As DbConnection) As String
        ' The connection is ignored and every connection gets this fixed token. EF passes the
        ' connection so that a provider can read the server's version from it, which this stub
        ' never does.
        Return "15"
    End Function

    Protected Overrides Function GetDbProviderManifest(manifestToken As String) As DbProviderManifest
        Return New EFNpgsqlManifest
    End Function
End Class

' The store types of the Lanvevio schema and their EDM types.
Public NotInheritable Class EFNpgsqlManifest
    Inherits DbXmlEnabledProviderManifest

    Private Const ManifestXml As String = "<ProviderManifest Namespace=""EFNpgsql"" xmlns=""http://schemas.microsoft.com/ado/2006/04/edm/providermanifest""><Types>" &
        "<Type Name=""int4"" PrimitiveTypeKind=""Int32"" /><Type Name=""bool"" PrimitiveTypeKind=""Boolean"" />" &
        "<Type Name=""numeric"" PrimitiveTypeKind=""Decimal""><FacetDescriptions><Precision Minimum=""1"" Maximum=""38"" DefaultValue=""18"" Constant=""false"" /><Scale Minimum=""0"" Maximum=""38"" DefaultValue=""2"" Constant=""false"" /></FacetDescriptions></Type>" &
        "<Type Name=""varchar"" PrimitiveTypeKind=""String""><FacetDescriptions><MaxLength Minimum=""1"" Maximum=""10485760"" DefaultValue=""10485760"" Constant=""false"" /><Unicode DefaultValue=""true"" Constant=""true"" /><FixedLength DefaultValue=""false"" Constant=""true"" /></FacetDescriptions></Type>" &
        "<Type Name=""timestamp"" PrimitiveTypeKind=""DateTime""><FacetDescriptions><Precision Minimum=""0"" Maximum=""6"" DefaultValue=""6"" Constant=""false"" /></FacetDescriptions></Type>" &
        "<Type Name=""bytea"" PrimitiveTypeKind=""Binary""><FacetDescriptions><MaxLength Minimum=""1"" Maximum=""1073741823"" DefaultValue=""1073741823"" Constant=""false"" /><FixedLength DefaultValue=""false"" Constant=""true"" /></FacetDescriptions></Type>" &
        "</Types></ProviderManifest>"

    Public Sub New()
        MyBase.New(Xml.XmlReader.Create(New IO.StringReader(ManifestXml)))
    End Sub

    Public Overrides Function GetEdmType(storeType As TypeUsage) As TypeUsage
        Return Convert(storeType, PrimitiveType.GetEdmPrimitiveType(CType(storeType.EdmType, PrimitiveType).PrimitiveTypeKind))
    End Function

    Public Overrides Function GetStoreType(edmType As TypeUsage) As TypeUsage
        Dim kind = CType(edmType.EdmType, PrimitiveType).PrimitiveTypeKind
        Dim storeType = GetStoreTypes().FirstOrDefault(Function(t) t.PrimitiveTypeKind = kind)
        If storeType Is Nothing Then Throw New NotSupportedException("Tipo sem correspondente no PostgreSQL: " & kind.ToString())
        Return Convert(edmType, storeType)
    End Function

    ' The same type usage over another primitive type, keeping its facets where the kind has them.
    Private Shared Function Convert(source As TypeUsage, target As PrimitiveType) As TypeUsage
        Select Case target.PrimitiveTypeKind
            Case PrimitiveTypeKind.String
                Return TypeUsage.CreateStringTypeUsage(target, True, False)
            Case PrimitiveTypeKind.Binary
                Return TypeUsage.CreateBinaryTypeUsage(target, False)
            Case PrimitiveTypeKind.Decimal
                Return TypeUsage.CreateDecimalTypeUsage(target)
            Case PrimitiveTypeKind.DateTime
                Return TypeUsage.CreateDateTimeTypeUsage(target, Nothing)
            Case Else
                Return TypeUsage.CreateDefaultTypeUsage(target)
        End Select
    End Function

    Protected Overrides Function GetDbInformation(informationType As String) As Xml.XmlReader
        ' Every request throws here. That includes StoreSchemaDefinition and StoreSchemaMapping,
        ' which EF's schema tools ask a provider manifest for; this stub has no such documents.
        Throw New NotSupportedException(informationType)
    End Function

    Public Shared Function DbTypeOf(type As TypeUsage) As DbType
        Select Case CType(type.EdmType, PrimitiveType).PrimitiveTypeKind
            Case PrimitiveTypeKind.Int32 : Return DbType.Int32
            Case PrimitiveTypeKind.Decimal : Return DbType.Decimal
            Case PrimitiveTypeKind.DateTime : Return DbType.DateTime
            Case PrimitiveTypeKind.Binary : Return DbType.Binary
            Case PrimitiveTypeKind.Boolean : Return DbType.Boolean
            Case Else : Return DbType.String
        End Select
    End Function
End Class
