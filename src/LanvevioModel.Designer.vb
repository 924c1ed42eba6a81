<Assembly: Global.System.Data.Objects.DataClasses.EdmSchemaAttribute()>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("LanvevioModel", "FK_Produtos_Categorias", "Categorias", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Categoria), "Produtos", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Produto))>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("LanvevioModel", "FK_Pedidos_Clientes", "Clientes", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Cliente), "Pedidos", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(Pedido))>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("LanvevioModel", "FK_itensPedidos_Pedidos", "Pedidos", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Pedido), "itensPedidos", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(itensPedido))>
<Assembly: Global.System.Data.Objects.DataClasses.EdmRelationshipAttribute("LanvevioModel", "FK_itensPedidos_Produtos", "Produtos", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, GetType(Produto), "itensPedidos", Global.System.Data.Metadata.Edm.RelationshipMultiplicity.Many, GetType(itensPedido))>

'''<summary>
'''No Metadata Documentation available.
'''</summary>
Public Class LanvevioEntities
    Inherits Global.System.Data.Objects.ObjectContext
    '''<summary>
    '''Initializes a new LanvevioEntities object using the connection string found in the 'LanvevioEntities' section of the application configuration file.
    '''</summary>
    Public Sub New()
        MyBase.New("name=LanvevioEntities", "LanvevioEntities")
    End Sub

    '''<summary>
    '''Initialize a new LanvevioEntities object.
    '''</summary>
    Public Sub New(ByVal connectionString As String)
        MyBase.New(connectionString, "LanvevioEntities")
    End Sub

    '''<summary>
    '''Initialize a new LanvevioEntities object.
    '''</summary>
    Public Sub New(ByVal connection As Global.System.Data.EntityClient.EntityConnection)
        MyBase.New(connection, "LanvevioEntities")
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public ReadOnly Property Categorias() As Global.System.Data.Objects.ObjectQuery(Of Categoria)
        Get
            If (Me._Categorias Is Nothing) Then
                Me._Categorias = MyBase.CreateQuery(Of Categoria)("[Categorias]")
            End If
            Return Me._Categorias
        End Get
    End Property
    Private _Categorias As Global.System.Data.Objects.ObjectQuery(Of Categoria)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public ReadOnly Property Clientes() As Global.System.Data.Objects.ObjectQuery(Of Cliente)
        Get
            If (Me._Clientes Is Nothing) Then
                Me._Clientes = MyBase.CreateQuery(Of Cliente)("[Clientes]")
            End If
            Return Me._Clientes
        End Get
    End Property
    Private _Clientes As Global.System.Data.Objects.ObjectQuery(Of Cliente)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public ReadOnly Property itensPedidos() As Global.System.Data.Objects.ObjectQuery(Of itensPedido)
        Get
            If (Me._itensPedidos Is Nothing) Then
                Me._itensPedidos = MyBase.CreateQuery(Of itensPedido)("[itensPedidos]")
            End If
            Return Me._itensPedidos
        End Get
    End Property
    Private _itensPedidos As Global.System.Data.Objects.ObjectQuery(Of itensPedido)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public ReadOnly Property Pedidos() As Global.System.Data.Objects.ObjectQuery(Of Pedido)
        Get
            If (Me._Pedidos Is Nothing) Then
                Me._Pedidos = MyBase.CreateQuery(Of Pedido)("[Pedidos]")
            End If
            Return Me._Pedidos
        End Get
    End Property
    Private _Pedidos As Global.System.Data.Objects.ObjectQuery(Of Pedido)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public ReadOnly Property Produtos() As Global.System.Data.Objects.ObjectQuery(Of Produto)
        Get
            If (Me._Produtos Is Nothing) Then
                Me._Produtos = MyBase.CreateQuery(Of Produto)("[Produtos]")
            End If
            Return Me._Produtos
        End Get
    End Property
    Private _Produtos As Global.System.Data.Objects.ObjectQuery(Of Produto)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public ReadOnly Property sysdiagrams() As Global.System.Data.Objects.ObjectQuery(Of sysdiagrams)
        Get
            If (Me._sysdiagrams Is Nothing) Then
                Me._sysdiagrams = MyBase.CreateQuery(Of sysdiagrams)("[sysdiagrams]")
            End If
            Return Me._sysdiagrams
        End Get
    End Property
    Private _sysdiagrams As Global.System.Data.Objects.ObjectQuery(Of sysdiagrams)

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public Sub AddToCategorias(ByVal categoria As Categoria)
        MyBase.AddObject("Categorias", categoria)
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public Sub AddToClientes(ByVal cliente As Cliente)
        MyBase.AddObject("Clientes", cliente)
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public Sub AddToitensPedidos(ByVal itensPedido As itensPedido)
        MyBase.AddObject("itensPedidos", itensPedido)
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public Sub AddToPedidos(ByVal pedido As Pedido)
        MyBase.AddObject("Pedidos", pedido)
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public Sub AddToProdutos(ByVal produto As Produto)
        MyBase.AddObject("Produtos", produto)
    End Sub

    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    Public Sub AddTosysdiagrams(ByVal sysdiagrams As sysdiagrams)
        MyBase.AddObject("sysdiagrams", sysdiagrams)
    End Sub

End Class
'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="LanvevioModel", Name:="Categoria"), Global.System.Serializable(), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class Categoria
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    '''Create a new Categoria object.
    '''</summary>
    '''<param name="categoriaid">Initial value of the categoriaid property.</param>
    Public Shared Function CreateCategoria(ByVal categoriaid As Integer) As Categoria
        Dim novaCategoria As Categoria = New Categoria
        novaCategoria.categoriaid = categoriaid
        Return novaCategoria
    End Function
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property categoriaid() As Integer
        Get
            Return Me._categoriaid
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("categoriaid")
            Me._categoriaid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("categoriaid")
        End Set
    End Property
    Private _categoriaid As Integer
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome")
            Me._nome = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome")
        End Set
    End Property
    Private _nome As String
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property descricao() As String
        Get
            Return Me._descricao
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("descricao")
            Me._descricao = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("descricao")
        End Set
    End Property
    Private _descricao As String
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property imagemurl() As String
        Get
            Return Me._imagemurl
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("imagemurl")
            Me._imagemurl = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("imagemurl")
        End Set
    End Property
    Private _imagemurl As String
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("LanvevioModel", "FK_Produtos_Categorias", "Produtos"), Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Produtos() As Global.System.Data.Objects.DataClasses.EntityCollection(Of Produto)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Produto)("LanvevioModel.FK_Produtos_Categorias", "Produtos")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityCollection(Of Produto))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Produto)("LanvevioModel.FK_Produtos_Categorias", "Produtos", value)
            End If
        End Set
    End Property
End Class
'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="LanvevioModel", Name:="Cliente"), Global.System.Serializable(), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class Cliente
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    '''Create a new Cliente object.
    '''</summary>
    '''<param name="clienteid">Initial value of the clienteid property.</param>
    Public Shared Function CreateCliente(ByVal clienteid As Integer) As Cliente
        Dim novoCliente As Cliente = New Cliente
        novoCliente.clienteid = clienteid
        Return novoCliente
    End Function
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property clienteid() As Integer
        Get
            Return Me._clienteid
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("clienteid")
            Me._clienteid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("clienteid")
        End Set
    End Property
    Private _clienteid As Integer
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome")
            Me._nome = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome")
        End Set
    End Property
    Private _nome As String
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property email() As String
        Get
            Return Me._email
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("email")
            Me._email = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("email")
        End Set
    End Property
    Private _email As String
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("LanvevioModel", "FK_Pedidos_Clientes", "Pedidos"), Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Pedidos() As Global.System.Data.Objects.DataClasses.EntityCollection(Of Pedido)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of Pedido)("LanvevioModel.FK_Pedidos_Clientes", "Pedidos")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityCollection(Of Pedido))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of Pedido)("LanvevioModel.FK_Pedidos_Clientes", "Pedidos", value)
            End If
        End Set
    End Property
End Class
'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="LanvevioModel", Name:="itensPedido"), Global.System.Serializable(), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class itensPedido
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    '''Create a new itensPedido object.
    '''</summary>
    '''<param name="itensPedidoid">Initial value of the itensPedidoid property.</param>
    Public Shared Function CreateitensPedido(ByVal itensPedidoid As Integer) As itensPedido
        Dim itensPedido As itensPedido = New itensPedido
        itensPedido.itensPedidoid = itensPedidoid
        Return itensPedido
    End Function
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property itensPedidoid() As Integer
        Get
            Return Me._itensPedidoid
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("itensPedidoid")
            Me._itensPedidoid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("itensPedidoid")
        End Set
    End Property
    Private _itensPedidoid As Integer
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property preco() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._preco
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            Me.ReportPropertyChanging("preco")
            Me._preco = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("preco")
        End Set
    End Property
    Private _preco As Global.System.Nullable(Of Decimal)
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property quantidade() As Global.System.Nullable(Of Integer)
        Get
            Return Me._quantidade
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("quantidade")
            Me._quantidade = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("quantidade")
        End Set
    End Property
    Private _quantidade As Global.System.Nullable(Of Integer)
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("LanvevioModel", "FK_itensPedidos_Pedidos", "Pedidos"), Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Pedidos() As Pedido
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Pedido)("LanvevioModel.FK_itensPedidos_Pedidos", "Pedidos").Value
        End Get
        Set(ByVal value As Pedido)
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Pedido)("LanvevioModel.FK_itensPedidos_Pedidos", "Pedidos").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property PedidosReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Pedido)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Pedido)("LanvevioModel.FK_itensPedidos_Pedidos", "Pedidos")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of Pedido))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Pedido)("LanvevioModel.FK_itensPedidos_Pedidos", "Pedidos", value)
            End If
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("LanvevioModel", "FK_itensPedidos_Produtos", "Produtos"), Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Produtos() As Produto
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Produto)("LanvevioModel.FK_itensPedidos_Produtos", "Produtos").Value
        End Get
        Set(ByVal value As Produto)
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Produto)("LanvevioModel.FK_itensPedidos_Produtos", "Produtos").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ProdutosReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Produto)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Produto)("LanvevioModel.FK_itensPedidos_Produtos", "Produtos")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of Produto))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Produto)("LanvevioModel.FK_itensPedidos_Produtos", "Produtos", value)
            End If
        End Set
    End Property
End Class
'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="LanvevioModel", Name:="Pedido"), Global.System.Serializable(), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class Pedido
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    '''Create a new Pedido object.
    '''</summary>
    '''<param name="pedidoid">Initial value of the pedidoid property.</param>
    Public Shared Function CreatePedido(ByVal pedidoid As Integer) As Pedido
        Dim novoPedido As Pedido = New Pedido
        novoPedido.pedidoid = pedidoid
        Return novoPedido
    End Function
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property pedidoid() As Integer
        Get
            Return Me._pedidoid
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("pedidoid")
            Me._pedidoid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("pedidoid")
        End Set
    End Property
    Private _pedidoid As Integer
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property data() As Global.System.Nullable(Of Date)
        Get
            Return Me._data
        End Get
        Set(ByVal value As Global.System.Nullable(Of Date))
            Me.ReportPropertyChanging("data")
            Me._data = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("data")
        End Set
    End Property
    Private _data As Global.System.Nullable(Of Date)
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property frete() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._frete
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            Me.ReportPropertyChanging("frete")
            Me._frete = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("frete")
        End Set
    End Property
    Private _frete As Global.System.Nullable(Of Decimal)
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("LanvevioModel", "FK_Pedidos_Clientes", "Clientes"), Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Clientes() As Cliente
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Cliente)("LanvevioModel.FK_Pedidos_Clientes", "Clientes").Value
        End Get
        Set(ByVal value As Cliente)
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Cliente)("LanvevioModel.FK_Pedidos_Clientes", "Clientes").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property ClientesReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Cliente)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Cliente)("LanvevioModel.FK_Pedidos_Clientes", "Clientes")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of Cliente))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Cliente)("LanvevioModel.FK_Pedidos_Clientes", "Clientes", value)
            End If
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("LanvevioModel", "FK_itensPedidos_Pedidos", "itensPedidos"), Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property itensPedidos() As Global.System.Data.Objects.DataClasses.EntityCollection(Of itensPedido)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of itensPedido)("LanvevioModel.FK_itensPedidos_Pedidos", "itensPedidos")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityCollection(Of itensPedido))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of itensPedido)("LanvevioModel.FK_itensPedidos_Pedidos", "itensPedidos", value)
            End If
        End Set
    End Property
End Class
'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="LanvevioModel", Name:="Produto"), Global.System.Serializable(), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class Produto
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    '''Create a new Produto object.
    '''</summary>
    '''<param name="produtoid">Initial value of the produtoid property.</param>
    Public Shared Function CreateProduto(ByVal produtoid As Integer) As Produto
        Dim novoProduto As Produto = New Produto
        novoProduto.produtoid = produtoid
        Return novoProduto
    End Function
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property produtoid() As Integer
        Get
            Return Me._produtoid
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("produtoid")
            Me._produtoid = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("produtoid")
        End Set
    End Property
    Private _produtoid As Integer
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property nome() As String
        Get
            Return Me._nome
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("nome")
            Me._nome = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("nome")
        End Set
    End Property
    Private _nome As String
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property preco() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._preco
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            Me.ReportPropertyChanging("preco")
            Me._preco = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("preco")
        End Set
    End Property
    Private _preco As Global.System.Nullable(Of Decimal)
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property estoque() As Global.System.Nullable(Of Integer)
        Get
            Return Me._estoque
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("estoque")
            Me._estoque = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("estoque")
        End Set
    End Property
    Private _estoque As Global.System.Nullable(Of Integer)
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("LanvevioModel", "FK_Produtos_Categorias", "Categorias"), Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Categorias() As Categoria
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categoria)("LanvevioModel.FK_Produtos_Categorias", "Categorias").Value
        End Get
        Set(ByVal value As Categoria)
            CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categoria)("LanvevioModel.FK_Produtos_Categorias", "Categorias").Value = value
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Runtime.Serialization.DataMemberAttribute(), Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public Property CategoriasReference() As Global.System.Data.Objects.DataClasses.EntityReference(Of Categoria)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedReference(Of Categoria)("LanvevioModel.FK_Produtos_Categorias", "Categorias")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityReference(Of Categoria))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedReference(Of Categoria)("LanvevioModel.FK_Produtos_Categorias", "Categorias", value)
            End If
        End Set
    End Property
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("LanvevioModel", "FK_itensPedidos_Produtos", "itensPedidos"), Global.System.Xml.Serialization.XmlIgnoreAttribute(), Global.System.Xml.Serialization.SoapIgnoreAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property itensPedidos() As Global.System.Data.Objects.DataClasses.EntityCollection(Of itensPedido)
        Get
            Return CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.GetRelatedCollection(Of itensPedido)("LanvevioModel.FK_itensPedidos_Produtos", "itensPedidos")
        End Get
        Set(ByVal value As Global.System.Data.Objects.DataClasses.EntityCollection(Of itensPedido))
            If (Not (value) Is Nothing) Then
                CType(Me, Global.System.Data.Objects.DataClasses.IEntityWithRelationships).RelationshipManager.InitializeRelatedCollection(Of itensPedido)("LanvevioModel.FK_itensPedidos_Produtos", "itensPedidos", value)
            End If
        End Set
    End Property
End Class
'''<summary>
'''No Metadata Documentation available.
'''</summary>
<Global.System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName:="LanvevioModel", Name:="sysdiagrams"), Global.System.Serializable(), Global.System.Runtime.Serialization.DataContractAttribute(IsReference:=True)> _
Public Class sysdiagrams
    Inherits Global.System.Data.Objects.DataClasses.EntityObject
    '''<summary>
    '''Create a new sysdiagrams object.
    '''</summary>
    '''<param name="name">Initial value of the name property.</param>
    '''<param name="principal_id">Initial value of the principal_id property.</param>
    '''<param name="diagram_id">Initial value of the diagram_id property.</param>
    Public Shared Function Createsysdiagrams(ByVal name As String, ByVal principal_id As Integer, ByVal diagram_id As Integer) As sysdiagrams
        Dim sysdiagram As sysdiagrams = New sysdiagrams
        sysdiagram.name = name
        sysdiagram.principal_id = principal_id
        sysdiagram.diagram_id = diagram_id
        Return sysdiagram
    End Function
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal value As String)
            Me.ReportPropertyChanging("name")
            Me._name = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, False)
            Me.ReportPropertyChanged("name")
        End Set
    End Property
    Private _name As String
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property principal_id() As Integer
        Get
            Return Me._principal_id
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("principal_id")
            Me._principal_id = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("principal_id")
        End Set
    End Property
    Private _principal_id As Integer
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty:=True, IsNullable:=False), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property diagram_id() As Integer
        Get
            Return Me._diagram_id
        End Get
        Set(ByVal value As Integer)
            Me.ReportPropertyChanging("diagram_id")
            Me._diagram_id = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("diagram_id")
        End Set
    End Property
    Private _diagram_id As Integer
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property version() As Global.System.Nullable(Of Integer)
        Get
            Return Me._version
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            Me.ReportPropertyChanging("version")
            Me._version = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value)
            Me.ReportPropertyChanged("version")
        End Set
    End Property
    Private _version As Global.System.Nullable(Of Integer)
    '''<summary>
    '''No Metadata Documentation available.
    '''</summary>
    <Global.System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(), Global.System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property definition() As Byte()
        Get
            Return Global.System.Data.Objects.DataClasses.StructuralObject.GetValidValue(Me._definition)
        End Get
        Set(ByVal value As Byte())
            Me.ReportPropertyChanging("definition")
            Me._definition = Global.System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, True)
            Me.ReportPropertyChanged("definition")
        End Set
    End Property
    Private _definition As Byte()
End Class
