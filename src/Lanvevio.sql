-- Banco Lanvevio: tabelas do modelo LanvevioEntities e alguns dados de exemplo.
CREATE TABLE categorias (categoriaid serial PRIMARY KEY, nome varchar(50), descricao varchar(200), imagemurl varchar(200));
CREATE TABLE clientes (clienteid serial PRIMARY KEY, nome varchar(50), email varchar(100));
CREATE TABLE produtos (produtoid serial PRIMARY KEY, categoriaid int REFERENCES categorias, nome varchar(50), preco numeric(10,2), estoque int);
CREATE TABLE pedidos (pedidoid serial PRIMARY KEY, clienteid int REFERENCES clientes, data timestamp, frete numeric(10,2));
CREATE TABLE itenspedidos (itenspedidoid serial PRIMARY KEY, pedidoid int REFERENCES pedidos, produtoid int REFERENCES produtos, preco numeric(10,2), quantidade int);
CREATE TABLE sysdiagrams (name varchar(128) NOT NULL, principal_id int NOT NULL, diagram_id serial PRIMARY KEY, version int, definition bytea);

INSERT INTO categorias (nome, descricao) VALUES ('Bebidas', 'Refrigerantes, sucos e cafés'), ('Doces', 'Chocolates e balas'), ('Limpeza', 'Produtos de limpeza');
INSERT INTO produtos (categoriaid, nome, preco, estoque) VALUES (1, 'Café', 12.50, 40), (1, 'Suco de uva', 8.90, 25), (2, 'Chocolate', 5.75, 100), (3, 'Sabão', 3.20, 60);
INSERT INTO clientes (nome, email) VALUES ('Ana Souza', 'ana@exemplo.com'), ('Bruno Lima', 'bruno@exemplo.com'), ('Carla Dias', 'carla@exemplo.com');
INSERT INTO pedidos (clienteid, data, frete) VALUES (1, '2026-11-02', 10.00), (2, '2026-11-20', 0);
INSERT INTO itenspedidos (pedidoid, produtoid, preco, quantidade) VALUES (1, 1, 12.50, 2), (1, 3, 5.75, 4), (2, 2, 8.90, 1);
