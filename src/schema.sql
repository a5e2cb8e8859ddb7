-- Pedidos: the database the program's SQL reads, for SQLite. One base table per thing; the other
-- names the screens give it are views over that table.

CREATE TABLE proveedores (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    nombre TEXT NOT NULL,
    direccion TEXT,
    email TEXT,
    contacto TEXT,
    notaPedido TEXT,
    idcliente INTEGER NOT NULL DEFAULT 0,
    tienda INTEGER NOT NULL DEFAULT 0,
    tienepagosparciales BOOLEAN NOT NULL DEFAULT 1,
    codProveedor INTEGER GENERATED ALWAYS AS (id),
    nomProveedor TEXT GENERATED ALWAYS AS (nombre)
);
CREATE VIEW Prov AS SELECT id AS Nombre, nombre AS NomEmpresa, direccion, email, contacto FROM proveedores;
CREATE VIEW RelClientesProv AS SELECT id AS NomProv, idcliente AS idCliente, tienda AS idTienda FROM proveedores;
CREATE VIEW PED_proveedores AS SELECT id AS codProveedor, nombre AS nomProveedor, idcliente AS idTienda, tienda AS idSubTienda FROM proveedores;

CREATE TABLE Familias (codigoFamilia INTEGER PRIMARY KEY, Nombre TEXT);
CREATE TABLE subFamilias (codigoSubFamilia INTEGER PRIMARY KEY, subFamilia TEXT, Familia INTEGER, IVA REAL NOT NULL DEFAULT 21);
CREATE TABLE Categorias (codigoCategoria INTEGER PRIMARY KEY, Categoria TEXT);
CREATE TABLE Productos (
    idProducto INTEGER PRIMARY KEY AUTOINCREMENT,
    idProdProv TEXT,
    Descripcion TEXT,
    DescripcionExtendida TEXT,
    costeRef REAL NOT NULL DEFAULT 0,
    precioVenta REAL NOT NULL DEFAULT 0,
    stock REAL NOT NULL DEFAULT 0,
    pedidoMin REAL NOT NULL DEFAULT 0,
    loc1, loc2, loc3,
    imagenProducto BLOB,
    Proveedor INTEGER,
    Categoria INTEGER,
    subFamilia INTEGER,
    idCliente INTEGER NOT NULL DEFAULT 0,
    idTienda INTEGER NOT NULL DEFAULT 0,
    Codigo INTEGER GENERATED ALWAYS AS (idProducto),
    Nombre TEXT GENERATED ALWAYS AS (Descripcion),
    Existencias REAL GENERATED ALWAYS AS (stock)
);
CREATE TABLE ProductosNuevos (
    idProducto INTEGER PRIMARY KEY AUTOINCREMENT,
    idProdProv TEXT,
    Descripcion TEXT,
    costeRef REAL NOT NULL DEFAULT 0,
    stock REAL NOT NULL DEFAULT 0,
    pedidoMin REAL NOT NULL DEFAULT 0,
    IVA REAL NOT NULL DEFAULT 21,
    imagenProducto BLOB,
    Proveedor INTEGER,
    idCliente INTEGER NOT NULL DEFAULT 0,
    idTienda INTEGER NOT NULL DEFAULT 0
);
CREATE VIEW ProductosProveedores AS
    SELECT idProducto AS codigo, idProdProv AS referenciaProveedor, costeRef AS UltimoPrecioCompra,
           pedidoMin AS UltimaUnidadesMinimoPedido, precioVenta AS UltimoPrecioVenta
    FROM Productos;

-- An order to a supplier: estado 0 while it waits for its goods, 1 once received.
CREATE TABLE pedidos (
    id INTEGER PRIMARY KEY,
    fecha DATE NOT NULL,
    idcliente INTEGER NOT NULL DEFAULT 0,
    tienda INTEGER NOT NULL DEFAULT 0,
    proveedor INTEGER NOT NULL,
    neto REAL NOT NULL DEFAULT 0,
    iva REAL NOT NULL DEFAULT 0,
    precio REAL NOT NULL DEFAULT 0,
    importePendientePago REAL NOT NULL DEFAULT 0,
    fechapago BOOLEAN NOT NULL DEFAULT 0,
    importepagado REAL NOT NULL DEFAULT 0,
    pagado BOOLEAN NOT NULL DEFAULT 0,
    tienepagoparcial BOOLEAN NOT NULL DEFAULT 0,
    estado INTEGER NOT NULL DEFAULT 0,
    recibido REAL NOT NULL DEFAULT 0,
    enviado INTEGER NOT NULL DEFAULT 0,
    fechaEntrada DATE,
    observaciones TEXT,
    idEntrada INTEGER GENERATED ALWAYS AS (id)
);
CREATE TABLE lineasPedido (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    pedido INTEGER NOT NULL,
    producto INTEGER NOT NULL,
    nombre TEXT,
    codBarras TEXT,
    cantidad REAL NOT NULL DEFAULT 0,
    coste REAL NOT NULL DEFAULT 0,
    importe REAL NOT NULL DEFAULT 0,
    iva REAL NOT NULL DEFAULT 0,
    precioVenta REAL NOT NULL DEFAULT 0,
    recibidas REAL NOT NULL DEFAULT 0
);
CREATE VIEW PED_pedidos AS
    SELECT id AS codPedido, fecha AS falPedido, proveedor AS codProveedor, 0 AS esPedidoWeb,
           fechaEntrada AS fecEntrada, CASE estado WHEN 0 THEN 20 ELSE 30 END AS situacion,
           'P' AS tipoPedido, observaciones AS observPedido, idcliente AS idTienda, tienda AS idSubTienda
    FROM pedidos;
CREATE VIEW PED_pedidosDet AS
    SELECT id AS codPedido, (SELECT SUM(cantidad) FROM lineasPedido WHERE pedido = pedidos.id) AS unidadesPedidas,
           id AS unidadesPedidasAnterior, NULL AS unidadesPedidasVacacionesAnterior,
           NULL AS unidadesPedidasVacacionesEntresemanaAnterior, NULL AS unidadesPedidasCentral,
           precio AS unidadesAServir
    FROM pedidos;
CREATE VIEW PED_viewProveedoresSeleccionablesPorEntrada AS
    SELECT DISTINCT C.codProveedor, C.nomProveedor, C.idTienda, C.idSubTienda
    FROM PED_proveedores C INNER JOIN PED_pedidos A ON A.codProveedor = C.codProveedor
    WHERE A.fecEntrada IS NULL AND A.situacion IN (20, 25);

-- Goods received against an order.
CREATE TABLE entrada_mercancia (
    num_entrada INTEGER PRIMARY KEY AUTOINCREMENT,
    num_pedido INTEGER,
    cod_articulo INTEGER,
    cod_barras TEXT,
    nombre TEXT,
    unidades REAL NOT NULL DEFAULT 0,
    importe_total REAL NOT NULL DEFAULT 0,
    observaciones TEXT,
    fecha DATE,
    empleado TEXT
);
CREATE TABLE num_actuales (id INTEGER PRIMARY KEY AUTOINCREMENT, num_entrada INTEGER NOT NULL DEFAULT 0);
CREATE TABLE CABECERASPEDIDOSENTRADA (CodigoEntradaPedido INTEGER, CodigoFormaPago INTEGER, NombrePedido TEXT, DtoComercial REAL,
    PorcDtoProntoPago REAL, PlazosPago INTEGER, FechaEntradaPedido DATE, CodigoEmpleado TEXT, CodigoProveedor INTEGER,
    Observaciones TEXT, NumeroPedidoProveedor TEXT);
CREATE TABLE CABECERASPEDIDOS (CodigoPedido INTEGER, CodigoPedidoProveedor INTEGER, FechaPedido DATE, FechaEntrega DATE,
    CodigoEmpleado TEXT, CodigoProveedor INTEGER, Observaciones TEXT);
CREATE TABLE PedidosPdtsRecibir (CodigoPedido INTEGER, CodigoPedidoProveedor INTEGER, FechaPedido TEXT, FechaEntrega TEXT,
    CodigoEmpleado TEXT, CodigoProveedor INTEGER, Unidades REAL NOT NULL DEFAULT 0, ttl REAL NOT NULL DEFAULT 0);
CREATE TABLE LINEASPEDIDOS (CodigoLineaPedido INTEGER, CodigoPedido INTEGER, Fecha DATE, CodigoArticulo INTEGER,
    Unidades REAL NOT NULL DEFAULT 0, NumeroArticulosServidos REAL, Observaciones TEXT);
CREATE TABLE ULTIMACOMPRA (CodigoCabeceraPedido INTEGER, NumeroLineaPedido INTEGER, CodigoArticulo TEXT);

-- Payments to suppliers and their remittance batches (an open batch has no FechaCierre).
CREATE TABLE bancos (id INTEGER PRIMARY KEY AUTOINCREMENT, nombreBanco TEXT, idcliente INTEGER NOT NULL DEFAULT 0, tienda INTEGER NOT NULL DEFAULT 0);
CREATE TABLE formaspago (id INTEGER PRIMARY KEY AUTOINCREMENT, nombre TEXT, idcliente INTEGER NOT NULL DEFAULT 0, tienda INTEGER NOT NULL DEFAULT 0);
CREATE TABLE RemesasAbonos (IdRemesa INTEGER PRIMARY KEY AUTOINCREMENT, FechaCierre DATE);
CREATE TABLE Clientes (CodCliente INTEGER PRIMARY KEY, Nombre TEXT, Tienda INTEGER NOT NULL DEFAULT 0, [Nombre comercial] TEXT);
CREATE TABLE Direcciones (CodCliente INTEGER, Orden_de_visita INTEGER);
CREATE TABLE Pagos (idPago INTEGER PRIMARY KEY AUTOINCREMENT, IdPedido INTEGER, FchPedido DATE, IdCliente INTEGER,
    fechapago DATE, codFormaPago INTEGER, codBanco INTEGER, importe REAL NOT NULL DEFAULT 0, numpago INTEGER);
CREATE TABLE Remesas_Pagos (IdRemesa INTEGER, IdPago INTEGER, IdCliente INTEGER, Importe REAL NOT NULL DEFAULT 0, DetallePago TEXT);
