-- DallaVan: tablas, vistas y datos fijos (MariaDB 10.11, utf8mb4).
-- Se carga como root en la base de datos elegida, p. ej.: mariadb -uroot dallavan < schema.sql
-- Cargarlo de nuevo deja la base de datos vacía otra vez (tablas recreadas, solo datos fijos).
-- Empresa, restaurantes, TPV, zonas, almacenes, usuarios e impuestos los crean las pantallas del programa.

SET NAMES utf8mb4;
ALTER DATABASE CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
SET SESSION sql_mode = 'NO_ENGINE_SUBSTITUTION';

-- Empresa, restaurantes, TPV, zonas y planos

CREATE OR REPLACE TABLE tpv_empresa (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Nombre VARCHAR(150) NOT NULL DEFAULT '',
  CIF VARCHAR(20) NOT NULL DEFAULT '',
  Direccion VARCHAR(255) NOT NULL DEFAULT '',
  CodigoPostal VARCHAR(10) NOT NULL DEFAULT '',
  Poblacion VARCHAR(100) NOT NULL DEFAULT '',
  Provincia VARCHAR(100) NOT NULL DEFAULT '',
  Telefono VARCHAR(30) NOT NULL DEFAULT '',
  Email VARCHAR(150) NOT NULL DEFAULT '',
  Web VARCHAR(150) NOT NULL DEFAULT '',
  AdminPass VARCHAR(100) NULL,
  FechaRenovacion DATETIME NULL,
  Version INT NULL DEFAULT 1,
  ImpuestosIncluidos TINYINT(1) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_restaurante (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_empresa INT NOT NULL,
  Nombre VARCHAR(150) NOT NULL DEFAULT '',
  Direccion VARCHAR(255) NULL,
  CodigoPostal VARCHAR(10) NULL,
  Poblacion VARCHAR(100) NULL,
  Provincia VARCHAR(100) NULL,
  Telefono VARCHAR(30) NULL,
  Email VARCHAR(150) NULL,
  Web VARCHAR(150) NULL,
  Horario VARCHAR(255) NULL,
  ComentarioPie TEXT NULL,
  ImpresoraFacturas VARCHAR(255) NULL,
  ImpresoraTickets VARCHAR(255) NULL,
  Logotipo LONGBLOB NULL,
  CIF VARCHAR(20) NULL
);

CREATE OR REPLACE TABLE tpv_tpvs (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_empresa INT NOT NULL,
  idRestaurante INT NULL,
  idAlmacen INT NOT NULL DEFAULT 0,
  hddserial VARCHAR(100) NOT NULL,
  NombreTPV VARCHAR(100) NULL,
  TipoAcceso INT NOT NULL DEFAULT 1,
  TiempoBloqueo INT NOT NULL DEFAULT 0,
  Efectivo DECIMAL(12,2) NOT NULL DEFAULT 0,
  Activo TINYINT(1) NOT NULL DEFAULT 1,
  Impresora VARCHAR(255) NULL,
  ImpresoraBarra VARCHAR(255) NULL,
  ImpresoraCocina VARCHAR(255) NULL,
  Copias INT NOT NULL DEFAULT 1,
  CopiasBarra INT NOT NULL DEFAULT 1,
  CopiasCocina INT NOT NULL DEFAULT 1,
  DiferenciaHoraria INT NOT NULL DEFAULT 0,
  FormatoHora INT NOT NULL DEFAULT 0,
  UNIQUE KEY (hddserial)
);

-- El almacén 0 ("Almacén General") no es una fila: las consultas y vistas lo añaden.
CREATE OR REPLACE TABLE tpv_almacenes (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_restaurante INT NOT NULL,
  Nombre VARCHAR(100) NOT NULL DEFAULT '',
  Observaciones TEXT NULL
);

CREATE OR REPLACE TABLE tpv_zonas (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_restaurante INT NOT NULL,
  Nombre VARCHAR(100) NOT NULL DEFAULT '',
  idTarifa INT NOT NULL DEFAULT 1,
  idPlanoActivo INT NULL,
  Canon TINYINT(1) NOT NULL DEFAULT 0,
  Borrada TINYINT(1) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_zonas_tpvs (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idZona INT NOT NULL,
  idTPV INT NOT NULL
);

CREATE OR REPLACE TABLE tpv_planos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idZona INT NOT NULL,
  Nombre VARCHAR(100) NOT NULL DEFAULT '',
  Comensales INT NULL DEFAULT 0,
  Activa TINYINT(1) NOT NULL DEFAULT 1
);

CREATE OR REPLACE TABLE tpv_planos_detalle (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idPlano INT NOT NULL,
  numero INT NOT NULL DEFAULT 0,
  comensales INT NOT NULL DEFAULT 0,
  color INT NOT NULL DEFAULT 0,
  forma INT NOT NULL DEFAULT 0,
  colorFondo INT NOT NULL DEFAULT 0,
  izquierda INT NOT NULL DEFAULT 0,
  arriba INT NOT NULL DEFAULT 0,
  ancho INT NOT NULL DEFAULT 0,
  alto INT NOT NULL DEFAULT 0,
  pnlAlto INT NOT NULL DEFAULT 0,
  pnlAncho INT NOT NULL DEFAULT 0,
  UA DATETIME NULL,
  UC DATETIME NULL,
  GUID VARCHAR(64) NOT NULL,
  Estado INT NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_pdas (id INT AUTO_INCREMENT PRIMARY KEY, id_restaurante INT NOT NULL);
CREATE OR REPLACE TABLE tpv_perifericos (id INT AUTO_INCREMENT PRIMARY KEY, id_restaurante INT NOT NULL);
CREATE OR REPLACE TABLE tpv_tarifas (id INT PRIMARY KEY, Tarifa VARCHAR(50) NOT NULL);
CREATE OR REPLACE TABLE tpv_accesos (id INT PRIMARY KEY, Tipo VARCHAR(100) NOT NULL);

-- Usuarios y permisos (los ids 6666 y 9999 son usuarios virtuales, nunca filas)

CREATE OR REPLACE TABLE tpv_usuarios (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_empresa INT NULL,
  Nombre VARCHAR(100) NOT NULL DEFAULT '',
  Telefono VARCHAR(30) NULL,
  `Password` VARCHAR(100) NULL,
  Foto LONGBLOB NULL,
  Activo TINYINT(1) NOT NULL DEFAULT 1,
  Borrado TINYINT(1) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_permisos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Nombre VARCHAR(100) NOT NULL,
  UNIQUE KEY (Nombre)
);

CREATE OR REPLACE TABLE tpv_usuarios_permisos (
  idUsuario INT NOT NULL,
  idPermiso INT NOT NULL,
  PRIMARY KEY (idUsuario, idPermiso)
);

-- idTPV es tpv_zonas_tpvs.id
CREATE OR REPLACE TABLE tpv_usuarios_tpv (idUsuario INT NOT NULL, idTPV INT NOT NULL);

-- Catálogo

CREATE OR REPLACE TABLE tpv_categorias (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Nombre VARCHAR(100) NOT NULL DEFAULT '',
  idPadre INT NOT NULL DEFAULT 0,
  Imagen LONGBLOB NULL,
  Borrado TINYINT(1) NOT NULL DEFAULT 0,
  idRestaurante INT NULL
);

CREATE OR REPLACE TABLE tpv_iconos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Nombre VARCHAR(100) NOT NULL DEFAULT '',
  idPadre INT NOT NULL DEFAULT 0,
  Imagen LONGBLOB NULL,
  Borrado TINYINT(1) NOT NULL DEFAULT 0,
  idRestaurante INT NOT NULL DEFAULT 0
);

-- id tiene que ser la primera columna (frmArticulo lee SelectedItem(0))
CREATE OR REPLACE TABLE tpv_impuestos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  NombreImpuesto VARCHAR(50) NOT NULL,
  Porcentaje DECIMAL(5,2) NOT NULL DEFAULT 0,
  idEmpresa INT NULL,
  Borrado TINYINT(1) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_articulos_tipos (id INT PRIMARY KEY, Tipo VARCHAR(50) NOT NULL, Descripcion VARCHAR(255) NULL);
CREATE OR REPLACE TABLE tpv_rendimientos (id INT PRIMARY KEY, Nombre VARCHAR(20) NOT NULL);

CREATE OR REPLACE TABLE tpv_formatos (
  id INT PRIMARY KEY,
  Formato VARCHAR(50) NOT NULL,
  Tipo VARCHAR(20) NOT NULL,
  Kilos DECIMAL(12,4) NOT NULL DEFAULT 0,
  Litros DECIMAL(12,4) NOT NULL DEFAULT 0,
  idTipo INT NOT NULL,
  Alias VARCHAR(50) NOT NULL,
  Compra TINYINT(1) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_articulos_base (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idEmpresa INT NULL,
  Descripcion VARCHAR(255) NOT NULL DEFAULT '',
  Familia INT NOT NULL,
  Impuesto INT NOT NULL,
  Barra TINYINT(1) NULL DEFAULT 0,
  Cocina TINYINT(1) NULL DEFAULT 0,
  Imagen LONGBLOB NULL,
  Borrado TINYINT(1) NOT NULL DEFAULT 0,
  TipoArticulo INT NOT NULL,
  EnKit TINYINT(1) NULL DEFAULT 0,
  Rendimiento INT NOT NULL DEFAULT 100,
  Temperatura VARCHAR(50) NULL,
  Clasificacion VARCHAR(50) NULL,
  FormatoCompra INT NULL
);

CREATE OR REPLACE TABLE tpv_articulos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_articulo INT NOT NULL,
  Referencia VARCHAR(50) NULL,
  Descripcion VARCHAR(255) NOT NULL DEFAULT '',
  DescripcionTPV VARCHAR(100) NOT NULL DEFAULT '',
  Unidades INT NOT NULL DEFAULT 1,
  Formato INT NOT NULL DEFAULT 1,
  Tarifa1 DECIMAL(12,2) NOT NULL DEFAULT 0,
  Tarifa2 DECIMAL(12,2) NOT NULL DEFAULT 0,
  Tarifa3 DECIMAL(12,2) NOT NULL DEFAULT 0,
  Tarifa4 DECIMAL(12,2) NOT NULL DEFAULT 0,
  Rendimiento INT NOT NULL DEFAULT 100,
  Foto LONGBLOB NULL,
  Borrado TINYINT(1) NOT NULL DEFAULT 0,
  EnKit TINYINT(1) NOT NULL DEFAULT 0,
  Estocable TINYINT(1) NOT NULL DEFAULT 0,
  EnTPV TINYINT(1) NOT NULL DEFAULT 0,
  CosteElaboracion DECIMAL(12,4) NULL,
  Nombre VARCHAR(255) NULL,
  Padre INT NULL,
  Imagen LONGBLOB NULL,
  Precio DECIMAL(12,2) NULL,
  Stock DECIMAL(12,3) NULL
);

CREATE OR REPLACE TABLE tpv_articulos_base_restaurantes (
  Restaurante INT NOT NULL,
  ArticuloBase INT NOT NULL,
  PRIMARY KEY (ArticuloBase, Restaurante)
);

CREATE OR REPLACE TABLE tpv_articulos_promocion (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idPromocion INT NOT NULL,
  idArticulo INT NOT NULL
);

CREATE OR REPLACE TABLE tpv_modificadores (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idArticulo INT NOT NULL,
  Modificador VARCHAR(255) NOT NULL
);

CREATE OR REPLACE TABLE tpv_ingredientes (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Articulo INT NOT NULL,
  Ingrediente INT NOT NULL
);

CREATE OR REPLACE TABLE tpv_ingredientes_kit (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idArticulo INT NOT NULL,
  idIngrediente INT NOT NULL DEFAULT 0,
  idIngredienteFormato INT NOT NULL DEFAULT 0,
  Cantidad INT NOT NULL DEFAULT 0,
  idFormato INT NOT NULL,
  idTipoIngrediente INT NOT NULL DEFAULT 1,
  CosteAdicional DECIMAL(12,2) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_grupos_menu (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_articulo INT NOT NULL,
  NombreGrupo VARCHAR(100) NULL
);

CREATE OR REPLACE TABLE tpv_grupos_menu_articulos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idGrupo INT NOT NULL,
  idArticulo INT NULL,
  idCategoria INT NULL
);

-- Compras, stock y pedidos

CREATE OR REPLACE TABLE tpv_proveedores (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_empresa INT NULL,
  Nombre VARCHAR(150) NOT NULL DEFAULT '',
  CIF VARCHAR(20) NULL,
  Telefono VARCHAR(30) NULL,
  Telefono2 VARCHAR(30) NULL,
  Fax VARCHAR(30) NULL,
  Direccion VARCHAR(255) NULL,
  Localidad VARCHAR(100) NULL,
  Provincia VARCHAR(100) NULL,
  Pais VARCHAR(100) NULL,
  PersonaContacto VARCHAR(150) NULL,
  Email VARCHAR(150) NULL,
  Web VARCHAR(150) NULL,
  Observaciones TEXT NULL
);

CREATE OR REPLACE TABLE tpv_compras (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idArticulo INT NOT NULL,
  Cantidad DECIMAL(12,3) NOT NULL DEFAULT 0,
  idFormato INT NOT NULL,
  Importe DECIMAL(12,2) NOT NULL DEFAULT 0,
  idProveedor INT NOT NULL,
  idAlmacen INT NOT NULL DEFAULT 0,
  Observaciones TEXT NULL,
  Fecha DATETIME NOT NULL,
  idUsuario INT NULL,
  idEmpresa INT NULL
);

CREATE OR REPLACE TABLE tpv_stock (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idUsuario INT NULL,
  idEmpresa INT NULL,
  idArticuloBase INT NOT NULL DEFAULT 0,
  idArticuloFormato INT NOT NULL DEFAULT 0,
  idAlmacen INT NULL DEFAULT 0,
  idFormato INT NOT NULL,
  Cantidad DECIMAL(12,3) NOT NULL DEFAULT 0,
  Observaciones TEXT NULL,
  Fecha DATETIME NOT NULL,
  idAlmacenOrigen INT NULL,
  idAlmacenDestino INT NULL,
  Movimiento VARCHAR(50) NULL,
  idLineaPedido INT NULL,
  idSubLineaPedido INT NULL,
  Pedido INT NOT NULL DEFAULT 0,
  Elaboracion DATETIME NULL,
  Caducidad DATETIME NULL,
  Lote VARCHAR(50) NULL,
  `Local` TINYINT(1) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_stock_minimo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idArticuloBase INT NOT NULL DEFAULT 0,
  idArticuloFormato INT NOT NULL DEFAULT 0,
  idAlmacen INT NOT NULL DEFAULT 0,
  idFormato INT NOT NULL,
  Stock DECIMAL(12,3) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_pedidos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idArticuloBase INT NOT NULL DEFAULT 0,
  idArticuloFormato INT NOT NULL DEFAULT 0,
  Unidades DECIMAL(12,3) NOT NULL DEFAULT 0,
  EventoCliente VARCHAR(255) NULL,
  FechaEvento DATETIME NULL,
  idAlmacen INT NULL,
  idAlmacen2 INT NULL,
  ConsumirLocal TINYINT(1) NOT NULL DEFAULT 0,
  EsEncargo TINYINT(1) NOT NULL DEFAULT 0,
  Estado INT NOT NULL DEFAULT 0,
  Proveedor INT NULL,
  idUsuario INT NULL,
  Fecha DATETIME NOT NULL,
  idFormato INT NULL,
  Observaciones TEXT NULL,
  FechaRecepcion DATETIME NULL,
  FechaServido DATETIME NULL,
  UsuarioRecepcion INT NULL,
  UsuarioServido INT NULL,
  PrecioUnidad DECIMAL(12,4) NULL,
  PrecioTotal DECIMAL(12,2) NULL
);

-- Clientes, socios, Mibelor y promociones

CREATE OR REPLACE TABLE tpv_clientes (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_empresa INT NULL,
  Nombre VARCHAR(150) NOT NULL DEFAULT '',
  NombreEmpresa VARCHAR(150) NULL,
  PersonaContacto VARCHAR(150) NULL,
  DNI VARCHAR(20) NULL,
  Telefono VARCHAR(30) NULL,
  Email VARCHAR(150) NULL,
  Direccion VARCHAR(255) NULL,
  Nacionalidad VARCHAR(50) NULL,
  Idioma VARCHAR(50) NULL,
  Fecha DATETIME NOT NULL DEFAULT current_timestamp(),
  Activo TINYINT(1) NOT NULL DEFAULT 1,
  TipoSocio INT NOT NULL DEFAULT 0,
  AsignarMibelor TINYINT(1) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_clientes_saldo (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idCliente INT NOT NULL,
  idTicket INT NULL,
  Movimiento DECIMAL(12,2) NOT NULL DEFAULT 0,
  Fecha DATETIME NOT NULL,
  idSesion INT NULL
);

CREATE OR REPLACE TABLE tpv_socios_tipos (id INT PRIMARY KEY, Tipo VARCHAR(50) NOT NULL);

CREATE OR REPLACE TABLE tpv_mibelor (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idCliente INT NOT NULL,
  idUsuario INT NOT NULL DEFAULT 0,
  Fecha DATE NOT NULL,
  FechaCaducidad DATE NOT NULL,
  TipoSocio INT NOT NULL DEFAULT 0,
  idCobro INT NULL,
  Consumido DATE NULL
);

CREATE OR REPLACE TABLE tpv_mibelor_valor (TipoSocio INT PRIMARY KEY, Valor DECIMAL(12,2) NOT NULL DEFAULT 0);
CREATE OR REPLACE TABLE tpv_mibelor_caducidad (TipoSocio INT PRIMARY KEY, Caducidad INT NOT NULL DEFAULT 90);
CREATE OR REPLACE TABLE tpv_mibelor_asignacion (TipoSocio INT PRIMARY KEY, Asignacion INT NOT NULL DEFAULT 1);
CREATE OR REPLACE TABLE tpv_mibelor_log (id INT AUTO_INCREMENT PRIMARY KEY, Fecha DATE NOT NULL);

CREATE OR REPLACE TABLE tpv_canon (
  id INT PRIMARY KEY,
  TipoEvento VARCHAR(100) NOT NULL,
  Canon DECIMAL(12,2) NOT NULL DEFAULT 0
);

-- Los descuentos llegan como texto ("" si no hay importe): VARCHAR
CREATE OR REPLACE TABLE tpv_cupones (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_restaurante INT NOT NULL,
  Descripcion VARCHAR(255) NOT NULL DEFAULT '',
  DescuentoPorcentaje VARCHAR(20) NULL,
  DescuentoEuros VARCHAR(20) NULL,
  Desde DATE NULL,
  Hasta DATE NULL,
  Lunes TINYINT(1) NOT NULL DEFAULT 0,
  Martes TINYINT(1) NOT NULL DEFAULT 0,
  Miercoles TINYINT(1) NOT NULL DEFAULT 0,
  Jueves TINYINT(1) NOT NULL DEFAULT 0,
  Viernes TINYINT(1) NOT NULL DEFAULT 0,
  Sabado TINYINT(1) NOT NULL DEFAULT 0,
  Domingo TINYINT(1) NOT NULL DEFAULT 0,
  SerieDesde INT NULL,
  SerieHasta INT NULL
);

CREATE OR REPLACE TABLE tpv_tarjetas (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_restaurante INT NOT NULL,
  Nombre VARCHAR(150) NOT NULL DEFAULT '',
  Notas TEXT NULL,
  Desde DATE NULL,
  Hasta DATE NULL,
  Lunes TINYINT(1) NOT NULL DEFAULT 0,
  Martes TINYINT(1) NOT NULL DEFAULT 0,
  Miercoles TINYINT(1) NOT NULL DEFAULT 0,
  Jueves TINYINT(1) NOT NULL DEFAULT 0,
  Viernes TINYINT(1) NOT NULL DEFAULT 0,
  Sabado TINYINT(1) NOT NULL DEFAULT 0,
  Domingo TINYINT(1) NOT NULL DEFAULT 0,
  SerieDesde INT NULL,
  SerieHasta INT NULL
);

-- Caja (sesiones abiertas: FechaCierre IS NULL)

CREATE OR REPLACE TABLE tpv_sesiones (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idTPV INT NULL,
  idUsuario INT NOT NULL,
  hddserial VARCHAR(100) NULL,
  FechaApertura DATETIME NOT NULL,
  FechaCierre DATETIME NULL,
  Incidencias TEXT NULL,
  c1 DECIMAL(10,2) NOT NULL DEFAULT 0, c2 DECIMAL(10,2) NOT NULL DEFAULT 0,
  c5 DECIMAL(10,2) NOT NULL DEFAULT 0, c10 DECIMAL(10,2) NOT NULL DEFAULT 0,
  c20 DECIMAL(10,2) NOT NULL DEFAULT 0, c50 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e1 DECIMAL(10,2) NOT NULL DEFAULT 0, e2 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e5 DECIMAL(10,2) NOT NULL DEFAULT 0, e10 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e20 DECIMAL(10,2) NOT NULL DEFAULT 0, e50 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e100 DECIMAL(10,2) NOT NULL DEFAULT 0, e200 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e500 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_c1 DECIMAL(10,2) NULL, cierre_c2 DECIMAL(10,2) NULL, cierre_c5 DECIMAL(10,2) NULL,
  cierre_c10 DECIMAL(10,2) NULL, cierre_c20 DECIMAL(10,2) NULL, cierre_c50 DECIMAL(10,2) NULL,
  cierre_e1 DECIMAL(10,2) NULL, cierre_e2 DECIMAL(10,2) NULL, cierre_e5 DECIMAL(10,2) NULL,
  cierre_e10 DECIMAL(10,2) NULL, cierre_e20 DECIMAL(10,2) NULL, cierre_e50 DECIMAL(10,2) NULL,
  cierre_e100 DECIMAL(10,2) NULL, cierre_e200 DECIMAL(10,2) NULL, cierre_e500 DECIMAL(10,2) NULL,
  cierre_incidencias TEXT NULL
);

CREATE OR REPLACE TABLE tpv_sesiones_x (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idSesion INT NULL,
  idUsuario INT NOT NULL,
  cierre_c1 DECIMAL(10,2) NOT NULL DEFAULT 0, cierre_c2 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_c5 DECIMAL(10,2) NOT NULL DEFAULT 0, cierre_c10 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_c20 DECIMAL(10,2) NOT NULL DEFAULT 0, cierre_c50 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_e1 DECIMAL(10,2) NOT NULL DEFAULT 0, cierre_e2 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_e5 DECIMAL(10,2) NOT NULL DEFAULT 0, cierre_e10 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_e20 DECIMAL(10,2) NOT NULL DEFAULT 0, cierre_e50 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_e100 DECIMAL(10,2) NOT NULL DEFAULT 0, cierre_e200 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_e500 DECIMAL(10,2) NOT NULL DEFAULT 0,
  cierre_incidencias TEXT NULL,
  FechaCierre DATETIME NOT NULL
);

-- idSesion NOT NULL a propósito: sin sesión abierta el cambio no se guarda
CREATE OR REPLACE TABLE tpv_cambio (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idSesion INT NOT NULL,
  idTPV INT NULL,
  idUsuario INT NOT NULL,
  Fecha DATETIME NOT NULL,
  Incidencias TEXT NULL,
  c1 DECIMAL(10,2) NOT NULL DEFAULT 0, c2 DECIMAL(10,2) NOT NULL DEFAULT 0,
  c5 DECIMAL(10,2) NOT NULL DEFAULT 0, c10 DECIMAL(10,2) NOT NULL DEFAULT 0,
  c20 DECIMAL(10,2) NOT NULL DEFAULT 0, c50 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e1 DECIMAL(10,2) NOT NULL DEFAULT 0, e2 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e5 DECIMAL(10,2) NOT NULL DEFAULT 0, e10 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e20 DECIMAL(10,2) NOT NULL DEFAULT 0, e50 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e100 DECIMAL(10,2) NOT NULL DEFAULT 0, e200 DECIMAL(10,2) NOT NULL DEFAULT 0,
  e500 DECIMAL(10,2) NOT NULL DEFAULT 0,
  hddserial VARCHAR(100) NULL
);

CREATE OR REPLACE TABLE tpv_otros (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idSesion INT NULL,
  Comentario TEXT NULL,
  Importe DECIMAL(12,2) NOT NULL DEFAULT 0,
  Fecha DATETIME NOT NULL,
  hddserial VARCHAR(100) NULL
);

CREATE OR REPLACE TABLE tpv_pagos_proveedores (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idSesion INT NULL,
  idProveedor INT NOT NULL,
  Numero VARCHAR(50) NULL,
  Comentario TEXT NULL,
  Importe DECIMAL(12,2) NOT NULL DEFAULT 0,
  Fecha DATETIME NOT NULL,
  hddserial VARCHAR(100) NULL
);

-- Ventas

CREATE OR REPLACE TABLE tpv_formaspago (id INT PRIMARY KEY, Nombre VARCHAR(50) NOT NULL);

CREATE OR REPLACE TABLE tpv_formaspago_empresa (
  idFormaPago INT NOT NULL,
  idEmpresa INT NOT NULL,
  Activa TINYINT(1) NOT NULL DEFAULT 1,
  PRIMARY KEY (idFormaPago, idEmpresa)
);

-- Activo 1 = abierto (InsertTicket no lo escribe); idSesion NOT NULL a propósito
CREATE OR REPLACE TABLE tpv_tickets (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idSesion INT NOT NULL,
  Fecha DATETIME NOT NULL,
  idUsuario INT NOT NULL,
  idRestaurante INT NOT NULL,
  idCliente INT NOT NULL DEFAULT 0,
  Usuario VARCHAR(100) NULL,
  idZona INT NULL,
  Mesa VARCHAR(64) NULL,
  NumeroMesa INT NOT NULL DEFAULT 0,
  Comensales INT NOT NULL DEFAULT 0,
  Activo INT NOT NULL DEFAULT 1,
  Enviado TINYINT(1) NOT NULL DEFAULT 0,
  Bloqueado TINYINT(1) NOT NULL DEFAULT 0,
  PagarPorSeparado TINYINT(1) NOT NULL DEFAULT 0,
  PagoDivididoManual TINYINT(1) NOT NULL DEFAULT 0,
  ImpuestosIncluidos TINYINT(1) NOT NULL DEFAULT 0,
  Pagadores INT NOT NULL DEFAULT 1,
  idTicketDividido INT NOT NULL DEFAULT 0,
  DescuentoEuros DECIMAL(12,2) NOT NULL DEFAULT 0,
  DescuentoPorcentaje DECIMAL(5,2) NOT NULL DEFAULT 0,
  DescuentoPorcentajeAplicado DECIMAL(12,2) NOT NULL DEFAULT 0,
  Importe DECIMAL(12,2) NOT NULL DEFAULT 0,
  ImporteBase DECIMAL(12,2) NOT NULL DEFAULT 0,
  Impuestos DECIMAL(12,2) NOT NULL DEFAULT 0,
  Canon DECIMAL(12,2) NOT NULL DEFAULT 0,
  TipoEvento VARCHAR(50) NULL,
  idFactura INT NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_comandas (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idTicket INT NOT NULL,
  idUsuario INT NULL,
  idArticulo INT NOT NULL,
  Articulo VARCHAR(255) NULL,
  Impuesto DECIMAL(5,2) NULL DEFAULT 0,
  NombreImpuesto VARCHAR(50) NULL,
  PrecioUnidad DECIMAL(12,2) NOT NULL DEFAULT 0,
  FormatoArticulo INT NOT NULL DEFAULT 1,
  Servido TINYINT(1) NOT NULL DEFAULT 0,
  Marchar TINYINT(1) NOT NULL DEFAULT 0,
  Reclamado TINYINT(1) NOT NULL DEFAULT 0,
  Pagar TINYINT(1) NOT NULL DEFAULT 0,
  Solicitado TINYINT(1) NOT NULL DEFAULT 0,
  Cancelado TINYINT(1) NOT NULL DEFAULT 0,
  Grupo INT NOT NULL DEFAULT 0,
  PesoGramos INT NOT NULL DEFAULT 0,
  PrecioCalculado DECIMAL(12,4) NULL,
  Barra TINYINT(1) NULL DEFAULT 0,
  Cocina TINYINT(1) NULL DEFAULT 0,
  ImpuestosCalculados DECIMAL(12,4) NULL DEFAULT 0,
  ImpuestosIncluidos TINYINT(1) NOT NULL DEFAULT 0,
  Nota TEXT NULL
);

CREATE OR REPLACE TABLE tpv_comandas_ingredientes (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idLineaComanda INT NOT NULL,
  idIngrediente INT NULL,
  Articulo VARCHAR(255) NULL,
  PrecioUnidad DECIMAL(12,2) NULL DEFAULT 0,
  Quitar TINYINT(1) NULL DEFAULT 0,
  ImpuestoIngrediente DECIMAL(5,2) NULL DEFAULT 0,
  ImpuestosCalculados DECIMAL(12,4) NULL DEFAULT 0,
  ImpuestosIncluidos TINYINT(1) NULL DEFAULT 0,
  Barra TINYINT(1) NULL DEFAULT 0,
  Cocina TINYINT(1) NULL DEFAULT 0,
  Servido TINYINT(1) NULL DEFAULT 0,
  Marchar TINYINT(1) NULL DEFAULT 0,
  Solicitado TINYINT(1) NULL DEFAULT 0,
  Cancelado TINYINT(1) NULL DEFAULT 0,
  FormatoArticulo INT NULL,
  GrupoMenu INT NULL,
  PesoGramos INT NULL DEFAULT 0,
  Nota TEXT NULL
);

CREATE OR REPLACE TABLE tpv_cobros (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idSesion INT NULL,
  idUsuario INT NOT NULL,
  idTicket INT NOT NULL,
  ImporteTicket DECIMAL(12,2) NOT NULL DEFAULT 0,
  ImporteCobrado DECIMAL(12,2) NOT NULL DEFAULT 0,
  ImporteModificado DECIMAL(12,2) NOT NULL DEFAULT 0,
  SaldoGastado DECIMAL(12,2) NOT NULL DEFAULT 0,
  FormaPago INT NOT NULL,
  Fecha DATETIME NOT NULL,
  DescuentoPorcentaje DECIMAL(12,2) NOT NULL DEFAULT 0,
  DescuentoPorcentajeAplicado DECIMAL(12,2) NOT NULL DEFAULT 0,
  DescuentoEuros DECIMAL(12,2) NOT NULL DEFAULT 0,
  Mibelor INT NOT NULL DEFAULT 0,
  MibelorAplicado DECIMAL(12,2) NOT NULL DEFAULT 0,
  CambioDevuelto DECIMAL(12,2) NOT NULL DEFAULT 0,
  CambioTransferido DECIMAL(12,2) NOT NULL DEFAULT 0,
  Canon DECIMAL(12,2) NOT NULL DEFAULT 0,
  hddserial VARCHAR(100) NULL,
  Anulado TINYINT(1) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_tickets_impuestos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idTicket INT NOT NULL,
  NombreImpuesto VARCHAR(50) NOT NULL,
  Importe DECIMAL(12,2) NOT NULL DEFAULT 0,
  Base DECIMAL(12,2) NOT NULL DEFAULT 0
);

CREATE OR REPLACE TABLE tpv_facturas (
  id INT AUTO_INCREMENT PRIMARY KEY,
  idTicket INT NOT NULL,
  Numero INT NOT NULL,
  Prefijo VARCHAR(20) NOT NULL,
  Fecha DATETIME NOT NULL,
  idCliente INT NOT NULL DEFAULT 0,
  Cliente VARCHAR(150) NULL,
  CIF_cliente VARCHAR(20) NULL,
  Direccion_cliente VARCHAR(255) NULL,
  Proveedor VARCHAR(150) NULL,
  CIF_proveedor VARCHAR(20) NULL,
  Direccion_proveedor VARCHAR(255) NULL,
  UNIQUE KEY (Prefijo, Numero)
);

-- Vistas

-- GetStockBajos escribe tpv_Formatos (los nombres de tabla distinguen mayúsculas en Linux)
CREATE OR REPLACE VIEW tpv_Formatos AS SELECT * FROM tpv_formatos;

CREATE OR REPLACE VIEW usuarios_con_administradores AS
  SELECT id, Nombre FROM tpv_usuarios
  UNION ALL SELECT 6666, 'Administrador'
  UNION ALL SELECT 9999, 'Superadministrador';

CREATE OR REPLACE VIEW almacenes_con_general_full AS
  SELECT 0 id, 'Almacén General' Almacen
  UNION ALL
  SELECT A.id, COALESCE(CONCAT(R.Nombre, ' > ', A.Nombre), A.Nombre)
  FROM tpv_almacenes A LEFT JOIN tpv_restaurante R ON A.id_restaurante = R.id;

-- Almacén general y almacenes de la empresa de cada TPV
CREATE OR REPLACE VIEW almacenes_con_general_full_tpv AS
  SELECT 0 id, 'Almacén General' Almacen, T.hddserial FROM tpv_tpvs T
  UNION ALL
  SELECT A.id, CONCAT(R.Nombre, ' > ', A.Nombre), T.hddserial
  FROM tpv_almacenes A
  INNER JOIN tpv_restaurante R ON A.id_restaurante = R.id
  INNER JOIN tpv_tpvs T ON R.id_empresa = T.id_empresa;

-- Familias con artículos de venta (DescripcionTPV no vacía), directamente o en sus subfamilias
CREATE OR REPLACE VIEW _vw_categorias_con_productos AS
  SELECT C.id, C.Nombre, C.idPadre, C.Imagen, C.Borrado, C.idRestaurante
  FROM tpv_categorias C
  WHERE EXISTS (SELECT 1 FROM tpv_articulos A
                INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
                INNER JOIN tpv_categorias F ON B.Familia = F.id
                LEFT JOIN tpv_categorias P ON F.idPadre = P.id
                WHERE A.Borrado = 0 AND B.Borrado = 0 AND A.DescripcionTPV <> ''
                  AND C.id IN (F.id, P.id, P.idPadre));

CREATE OR REPLACE VIEW _vw_familias_con_todos AS
  SELECT 0 id, 'Todas las familias' Nombre, NULL idRestaurante
  UNION ALL SELECT id, Nombre, idRestaurante FROM tpv_categorias WHERE Borrado = 0;

CREATE OR REPLACE VIEW _vw_tipos_de_articulo AS
  SELECT 0 id, 'Todos los tipos' Tipo
  UNION ALL SELECT id, Tipo FROM tpv_articulos_tipos;

CREATE OR REPLACE VIEW _vw_proveedores_con_todos AS
  SELECT 0 id, 'Todos los proveedores' Nombre, NULL id_empresa
  UNION ALL SELECT id, Nombre, id_empresa FROM tpv_proveedores;

-- Artículos con stock: base de venta directa o consumo (idFormato 0) y formatos estocables (id 0)
CREATE OR REPLACE VIEW _vw_articulosparastock AS
  SELECT B.id, 0 idFormato, B.Descripcion, T.Tipo Clasificacion, B.Imagen Foto
  FROM tpv_articulos_base B INNER JOIN tpv_articulos_tipos T ON B.TipoArticulo = T.id
  WHERE B.Borrado = 0 AND B.TipoArticulo IN (1, 2)
  UNION ALL
  SELECT 0, A.id, A.Descripcion, T.Tipo, COALESCE(A.Foto, B.Imagen)
  FROM tpv_articulos A
  INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
  INNER JOIN tpv_articulos_tipos T ON B.TipoArticulo = T.id
  WHERE A.Borrado = 0 AND B.Borrado = 0 AND A.Estocable = 1;

CREATE OR REPLACE VIEW _vw_articulosparastock_contodos AS
  SELECT 0 id, 0 idFormato, 'Todos los artículos' Descripcion, '' Clasificacion, NULL Foto, 0 O
  UNION ALL SELECT id, idFormato, Descripcion, Clasificacion, Foto, 1 FROM _vw_articulosparastock;

-- Base de las seis vistas por tipo de artículo (GetArticulosBase 1..6)
CREATE OR REPLACE VIEW _vw_articulos_base AS
  SELECT B.id, B.Descripcion, C.Nombre Familia, CONCAT(CAST(I.Porcentaje AS CHAR), '%') Impuesto,
    COALESCE((SELECT P.Nombre FROM tpv_compras CO INNER JOIN tpv_proveedores P ON CO.idProveedor = P.id
              WHERE CO.idArticulo = B.id ORDER BY CO.Fecha DESC, CO.id DESC LIMIT 1), '< No asignado >') Proveedor,
    CAST(NULL AS SIGNED) `Status`,
    CASE WHEN SUM(M.Kilos) <> 0 THEN CONCAT(CAST(ROUND(SUM(M.Kilos), 2) AS CHAR), ' kilos')
         WHEN SUM(M.Litros) <> 0 THEN CONCAT(CAST(ROUND(SUM(M.Litros), 2) AS CHAR), ' litros')
         WHEN SUM(M.Unidades) <> 0 THEN CONCAT(CAST(ROUND(SUM(M.Unidades), 0) AS CHAR), ' unidades')
         ELSE '0' END `Stock total`,
    B.TipoArticulo
  FROM tpv_articulos_base B
  INNER JOIN tpv_categorias C ON B.Familia = C.id
  INNER JOIN tpv_impuestos I ON B.Impuesto = I.id
  LEFT JOIN (SELECT CO.idArticulo, CO.Cantidad Unidades, CO.Cantidad * F.Kilos Kilos, CO.Cantidad * F.Litros Litros
             FROM tpv_compras CO INNER JOIN tpv_formatos F ON CO.idFormato = F.id
             UNION ALL
             SELECT S.idArticuloBase, S.Cantidad, S.Cantidad * F.Kilos, S.Cantidad * F.Litros
             FROM tpv_stock S INNER JOIN tpv_formatos F ON S.idFormato = F.id
             WHERE S.idArticuloFormato = 0) M ON B.id = M.idArticulo
  WHERE B.Borrado = 0
  GROUP BY B.id;

CREATE OR REPLACE VIEW _vw_articulos_de_venta_directa AS
  SELECT id, Descripcion, Familia, Impuesto, Proveedor, `Status`, `Stock total` FROM _vw_articulos_base WHERE TipoArticulo = 1;
CREATE OR REPLACE VIEW _vw_articulos_de_consumo AS
  SELECT id, Descripcion, Familia, Impuesto, Proveedor, `Status`, `Stock total` FROM _vw_articulos_base WHERE TipoArticulo = 2;
CREATE OR REPLACE VIEW _vw_kits AS
  SELECT id, Descripcion, Familia, Impuesto, Proveedor, `Status`, `Stock total` FROM _vw_articulos_base WHERE TipoArticulo = 3;
CREATE OR REPLACE VIEW _vw_kits_con_stock AS
  SELECT id, Descripcion, Familia, Impuesto, Proveedor, `Status`, `Stock total` FROM _vw_articulos_base WHERE TipoArticulo = 4;
CREATE OR REPLACE VIEW _vw_elaboraciones_con_stock AS
  SELECT id, Descripcion, Familia, Impuesto, Proveedor, `Status`, `Stock total` FROM _vw_articulos_base WHERE TipoArticulo = 5;
CREATE OR REPLACE VIEW _vw_menus AS
  SELECT id, Descripcion, Familia, Impuesto, Proveedor, `Status`, `Stock total` FROM _vw_articulos_base WHERE TipoArticulo = 6;

-- Un movimiento por fila: compras y tpv_stock, por artículo base o por formato (GetStock2)
CREATE OR REPLACE VIEW _vw_stock AS
  SELECT CONCAT('B', LPAD(CAST(B.id AS CHAR), 10, '0')) Referencia, B.Descripcion `Artículo`, T.Tipo `Tipo de artículo`,
    C.Nombre Familia, M.Cantidad, M.idFormato Formato, AL.Almacen `Almacen de destino`, B.idEmpresa,
    B.id idArticuloBase, 0 idArticuloFormato, B.TipoArticulo, B.Familia idFamilia, M.idAlmacen
  FROM (SELECT idArticulo, Cantidad, idFormato, idAlmacen FROM tpv_compras
        UNION ALL
        SELECT idArticuloBase, Cantidad, idFormato, idAlmacen FROM tpv_stock
        WHERE idArticuloFormato = 0 AND idArticuloBase > 0) M
  INNER JOIN tpv_articulos_base B ON M.idArticulo = B.id
  INNER JOIN tpv_articulos_tipos T ON B.TipoArticulo = T.id
  INNER JOIN tpv_categorias C ON B.Familia = C.id
  LEFT JOIN almacenes_con_general_full AL ON M.idAlmacen = AL.id
  WHERE B.Borrado = 0
  UNION ALL
  SELECT LPAD(CAST(A.id AS CHAR), 10, '0'), A.Descripcion, T.Tipo, C.Nombre, S.Cantidad, S.idFormato, AL.Almacen,
    B.idEmpresa, 0, A.id, B.TipoArticulo, B.Familia, S.idAlmacen
  FROM tpv_stock S
  INNER JOIN tpv_articulos A ON S.idArticuloFormato = A.id
  INNER JOIN tpv_articulos_base B ON A.id_articulo = B.id
  INNER JOIN tpv_articulos_tipos T ON B.TipoArticulo = T.id
  INNER JOIN tpv_categorias C ON B.Familia = C.id
  LEFT JOIN almacenes_con_general_full AL ON S.idAlmacen = AL.id
  WHERE A.Borrado = 0;

-- Mínimos pasados a kilos (6), litros (7) o unidades (1), como los movimientos de GetStock2
CREATE OR REPLACE VIEW _vw_minimos_stock AS
  SELECT SM.idArticuloBase, SM.idArticuloFormato, SM.idAlmacen,
    CASE WHEN F.Kilos > 0 THEN 6 WHEN F.Litros > 0 THEN 7 ELSE 1 END idFormato,
    CASE WHEN F.Kilos > 0 THEN SM.Stock * F.Kilos WHEN F.Litros > 0 THEN SM.Stock * F.Litros ELSE SM.Stock END StockMinimo
  FROM tpv_stock_minimo SM INNER JOIN tpv_formatos F ON SM.idFormato = F.id;

-- Coste medio de compra por kilo, litro o unidad de un artículo base
CREATE OR REPLACE VIEW _vw_costes_unitarios_medios AS
  SELECT CO.idArticulo, B.idEmpresa,
    SUM(CO.Importe) / NULLIF(SUM(CO.Cantidad * CASE WHEN F.Kilos > 0 THEN F.Kilos WHEN F.Litros > 0 THEN F.Litros ELSE 1 END), 0) CosteUnitarioMedio
  FROM tpv_compras CO
  INNER JOIN tpv_formatos F ON CO.idFormato = F.id
  INNER JOIN tpv_articulos_base B ON CO.idArticulo = B.id
  GROUP BY CO.idArticulo, B.idEmpresa;

-- Coste por kilo, litro o unidad de un formato (su coste de elaboración entre su contenido)
CREATE OR REPLACE VIEW _vw_coste_unitario_articulos_kit AS
  SELECT A.id,
    A.CosteElaboracion / NULLIF(A.Unidades * CASE WHEN F.Kilos > 0 THEN F.Kilos WHEN F.Litros > 0 THEN F.Litros ELSE 1 END, 0) CosteUnitario
  FROM tpv_articulos A INNER JOIN tpv_formatos F ON A.Formato = F.id;

-- Pedidos, una fila por cada TPV de la empresa del artículo (hddserial); en los de compra (tipos 1 y 2)
-- idAlmacen es el destino y no hay origen, en los demás idAlmacen es el origen e idAlmacen2 el destino
CREATE OR REPLACE VIEW _vw_pedidos AS
  SELECT P.id `Nº de pedido`, U.Nombre `Usuario`, P.Fecha `Fecha de pedido`, P.idArticuloBase, P.idArticuloFormato,
    CASE WHEN P.idArticuloBase > 0 THEN B.Descripcion ELSE A.Descripcion END `Artículo`,
    CAST(P.Unidades AS DOUBLE) `Unidades de formato`, PR.Nombre `Proveedor`,
    AO.Almacen `Almacén de Origen`, AD.Almacen `Almacén de Destino`, P.FechaEvento `Fecha de entrega prevista`,
    P.EventoCliente `Evento / Cliente`, CASE WHEN P.ConsumirLocal = 1 THEN 'Sí' ELSE 'No' END `Consumir en local`,
    CASE WHEN P.Estado > 0 THEN 'Sí' ELSE 'No' END `Orden Enviada`, T.hddserial, P.Estado, P.FechaRecepcion,
    (SELECT MAX(S.Caducidad) FROM tpv_stock S WHERE S.Pedido = P.id) `Fecha Caducidad`, B.TipoArticulo
  FROM tpv_pedidos P
  LEFT JOIN tpv_articulos A ON P.idArticuloFormato = A.id
  INNER JOIN tpv_articulos_base B ON B.id = CASE WHEN P.idArticuloBase > 0 THEN P.idArticuloBase ELSE A.id_articulo END
  INNER JOIN tpv_tpvs T ON B.idEmpresa = T.id_empresa
  LEFT JOIN usuarios_con_administradores U ON P.idUsuario = U.id
  LEFT JOIN tpv_proveedores PR ON P.Proveedor = PR.id
  LEFT JOIN almacenes_con_general_full AO ON P.idAlmacen = AO.id AND B.TipoArticulo NOT IN (1, 2)
  LEFT JOIN almacenes_con_general_full AD ON AD.id = IF(B.TipoArticulo IN (1, 2), P.idAlmacen, P.idAlmacen2);

CREATE OR REPLACE VIEW pedidos_pendientes_venta_directa AS
  SELECT `Nº de pedido`, `Usuario`, `Fecha de pedido`, idArticuloBase, idArticuloFormato, `Artículo`, `Unidades de formato`,
    `Proveedor`, `Almacén de Origen`, `Almacén de Destino`, `Fecha de entrega prevista`, `Evento / Cliente`,
    `Consumir en local`, `Orden Enviada`, hddserial, Estado, FechaRecepcion
  FROM _vw_pedidos WHERE TipoArticulo = 1;
CREATE OR REPLACE VIEW pedidos_pendientes_consumo AS
  SELECT `Nº de pedido`, `Usuario`, `Fecha de pedido`, idArticuloBase, idArticuloFormato, `Artículo`, `Unidades de formato`,
    `Proveedor`, `Almacén de Origen`, `Almacén de Destino`, `Fecha de entrega prevista`, `Evento / Cliente`,
    `Consumir en local`, `Orden Enviada`, hddserial, Estado, FechaRecepcion
  FROM _vw_pedidos WHERE TipoArticulo = 2;
CREATE OR REPLACE VIEW pedidos_pendientes_kit_stock AS
  SELECT `Nº de pedido`, `Usuario`, `Fecha de pedido`, idArticuloBase, idArticuloFormato, `Artículo`, `Unidades de formato`,
    `Proveedor`, `Almacén de Origen`, `Almacén de Destino`, `Fecha de entrega prevista`, `Evento / Cliente`,
    `Consumir en local`, `Orden Enviada`, hddserial, Estado, FechaRecepcion
  FROM _vw_pedidos WHERE TipoArticulo = 4;
CREATE OR REPLACE VIEW pedidos_pendientes_elaboraciones AS
  SELECT `Nº de pedido`, `Usuario`, `Fecha de pedido`, idArticuloBase, idArticuloFormato, `Artículo`, `Unidades de formato`,
    `Proveedor`, `Almacén de Origen`, `Almacén de Destino`, `Fecha de entrega prevista`, `Evento / Cliente`,
    `Consumir en local`, `Orden Enviada`, hddserial, Estado, FechaRecepcion, `Fecha Caducidad`
  FROM _vw_pedidos WHERE TipoArticulo = 5;

-- Datos fijos (los textos se comparan literalmente en el programa)

-- id = LineaComanda.Formato; 1, 6 y 7 son unidades, kilos y litros
INSERT INTO tpv_formatos (id, Formato, Tipo, Kilos, Litros, idTipo, Alias, Compra) VALUES
  (1, 'Unidades', 'Unitario', 0, 0, 1, 'Unidades', 1),
  (2, 'Centilitros', 'Volumen', 0, 0.01, 3, 'Litros', 0),
  (3, 'Gramos', 'Peso', 0.001, 0, 2, 'Kilos', 0),
  (4, 'Al peso', 'Peso', 1, 0, 2, 'Kilos', 0),
  (5, 'Mililitros', 'Volumen', 0, 0.001, 3, 'Litros', 0),
  (6, 'Kilos', 'Peso', 1, 0, 2, 'Kilos', 1),
  (7, 'Litros', 'Volumen', 0, 1, 3, 'Litros', 1);

-- id = Articulo.TipoArticulo
INSERT INTO tpv_articulos_tipos (id, Tipo) VALUES
  (1, 'Artículo de venta directa'), (2, 'Artículo de consumo'), (3, 'Kit'),
  (4, 'Kit con stock'), (5, 'Elaboración'), (6, 'Menú');

INSERT INTO tpv_formaspago (id, Nombre) VALUES
  (1, 'Efectivo'), (2, 'Tarjeta'), (3, 'Cheque'), (4, 'Dejar Pendiente'),
  (5, 'Tarjeta regalo'), (6, 'Cupón descuento'), (7, 'Domiciliado'), (8, 'Transferencia');

-- Los nombres de PermisoUsuario.vb
INSERT INTO tpv_permisos (Nombre) VALUES
  ('Abrir Cajón'), ('Abrir Sesión'), ('Almacenes'), ('Artículos'), ('Borrar Líneas de Ticket'),
  ('Categorías de Producto'), ('Cerrar Sesión'), ('Chat'), ('Clientes'), ('Clientes (Gestión)'),
  ('Cobrar Ticket como Pendiente'), ('Comanda avanzada'), ('Compras'), ('Copias de Seguridad'),
  ('Desbloquear Mesas'), ('Descuentos'), ('Dividir Mesas'), ('Ejecutar X'), ('Ejecutar Z'), ('Empresa'),
  ('Fecha y hora'), ('Formas de Pago'), ('Galería de Imágenes'), ('Historial de Comandas'), ('Impuestos'),
  ('Informes/Estadísticas'), ('Menú TPV'), ('Mibelor'), ('Pasar Mesas a Disponible'), ('Pedidos'), ('Planos'),
  ('Proveedores'), ('Reservas'), ('Restaurantes'), ('Stock'), ('Stock General'), ('TPV Mesas'), ('TPV Tickets'),
  ('TPVs'), ('TPVs Limitado'), ('Traspasar Mesas'), ('Unir Mesas'), ('Usuario Superior'), ('Usuarios'),
  ('Usuarios Limitado'), ('Ventas'), ('Ventas en Local'), ('Ventas Online'), ('Ventas por Encargo'),
  ('Ventas por Teléfono'), ('Ver Usuarios Superiores'), ('Zonas');

INSERT INTO tpv_rendimientos (id, Nombre) VALUES
  (100, '100%'), (90, '90%'), (80, '80%'), (75, '75%'), (70, '70%'), (60, '60%'), (50, '50%'), (25, '25%');

INSERT INTO tpv_tarifas (id, Tarifa) VALUES (1, 'Tarifa 1'), (2, 'Tarifa 2'), (3, 'Tarifa 3'), (4, 'Tarifa 4');

INSERT INTO tpv_accesos (id, Tipo) VALUES (1, 'Usuario y contraseña'), (2, 'Sin contraseña');

INSERT INTO tpv_socios_tipos (id, Tipo) VALUES
  (1, 'Socio propietario'), (2, 'Socio de mérito'), (3, 'Socio provisional');

INSERT INTO tpv_mibelor_valor (TipoSocio, Valor) VALUES (1, 20), (2, 20), (3, 20);
INSERT INTO tpv_mibelor_caducidad (TipoSocio, Caducidad) VALUES (1, 90), (2, 90), (3, 90);
INSERT INTO tpv_mibelor_asignacion (TipoSocio, Asignacion) VALUES (1, 1), (2, 1), (3, 1);

INSERT INTO tpv_canon (id, TipoEvento, Canon) VALUES
  (1, 'Evento familiar', 0),
  (2, 'Evento empresarial hasta 14 comensales', 0),
  (3, 'Evento empresarial de 15 a 60 comensales', 0),
  (4, 'Evento empresarial a partir de 61 comensales', 0);

-- Imagen de la categoría "Productos Sueltos" de los menús
INSERT INTO tpv_iconos (id, Nombre, idPadre, Imagen, Borrado, idRestaurante) VALUES (1, 'Productos Sueltos', 0, '', 0, 0);

-- El programa manda texto a columnas numéricas (p. ej. tpv_articulos.Unidades vacío): sin modo estricto.
-- Vale para las conexiones nuevas hasta que se reinicie el servidor (volver a cargar este fichero).
-- Va al final: necesita root, y un usuario sin ese permiso ya habrá creado todo lo anterior.
SET GLOBAL sql_mode = 'NO_ENGINE_SUBSTITUTION';
