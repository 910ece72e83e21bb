-- Sustituto del servidor de VelneNix (fidelidad-db.example, base velnenix_SISFI_NET): solo las
-- tablas propias que el programa lee y escribe (I.A.D., incidencias, MAC anuladas, versiones
-- ofrecidas), con las columnas que nombran sus consultas y sin filas. La tabla de licencias
-- (n_licenciabdc946111b3) no se crea: toda consulta de licencia se rechaza. Se puede cargar
-- varias veces.

-- una fila por instalacion (Form1.4.vb): comando '--' = sin instruccion nueva
CREATE TABLE IF NOT EXISTS iadbdc946111b3 (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  software VARCHAR(50),
  version VARCHAR(20),
  n_maquina VARCHAR(255),
  n_serie VARCHAR(255),
  empresa VARCHAR(255),
  mac VARCHAR(255),
  f_1_conec DATE,
  f_ult_cone DATE,
  fecha_hasta_Asistencia DATE,
  ult_version_autorizada VARCHAR(20),
  comando VARCHAR(10) NOT NULL DEFAULT '--',
  mensaje VARCHAR(255) NOT NULL DEFAULT '',
  ult_com_rec VARCHAR(10)
);

-- informes de error o notificacion (enviar_error)
CREATE TABLE IF NOT EXISTS incidencias_licenciabdc946111b3 (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  id_licencia VARCHAR(20),
  id_usuario VARCHAR(50),
  descripcion_error TEXT,
  fecha DATETIME,
  estado VARCHAR(2)
);

-- equipos cuyo uso fue anulado (existo_en_MAC_ANU)
CREATE TABLE IF NOT EXISTS mac_anulada (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  mac VARCHAR(255)
);

-- versiones ofrecidas (revisar_Actualizacion, ventana Actualizacion); archivo = URL del instalador
CREATE TABLE IF NOT EXISTS actualizaciones (
  id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  software VARCHAR(50),
  version VARCHAR(20),
  fecha DATE,
  mejoras TEXT,
  archivo VARCHAR(255)
);
