-- The plainest rows the program needs to start and be used.
INSERT INTO Gob_Empresas (Id_Empresa, Nombre, Domicilio, CiudadEdoPais, RFC, Telefono) VALUES
 ('DZA', 'Maquinaria del Norte SA de CV', 'Av. Industrial 100', 'Monterrey, NL, Mexico', 'MNO010101AAA', '8180000000'),
 ('DZB', 'Servicios Agricolas SA de CV', 'Carretera 57 km 10', 'Saltillo, Coah, Mexico', 'SAG020202BBB', '8440000000');
INSERT INTO Gob_Sucursales (Id_Sucursal, Nombre, Tipo) VALUES ('MTY', 'Monterrey', 'TALLER'), ('SAL', 'Saltillo', 'TALLER');
INSERT INTO Gob_Rel_DirEmpSuc (Id_Empresa, Id_Sucursal, Clave) VALUES ('DZA', 'MTY', '01'), ('DZA', 'SAL', '02'), ('DZB', 'SAL', '01');
INSERT INTO Gob_Usuarios (Usuario, Nombre, Grupo, Mail, Password) VALUES
 ('ADMIN', 'Administrador del Taller', 'TALLER', 'admin@taller.local', 'admin'),
 ('SUPER', 'Supervisor del Taller', 'SUPERVISOR', 'super@taller.local', 'super');
INSERT INTO Nom_Empleados (Clave, Nombre, Puesto) VALUES
 ('E001', 'Juan Perez', 'Mecanico'), ('E002', 'Pedro Lopez', 'Mecanico'), ('E003', 'Maria Garza', 'Almacenista');
INSERT INTO Clientes (Id_Cliente, Nombre, RFC, Direccion, Ciudad, Estatus) VALUES
 ('000000', 'Maquinaria del Norte (propia)', 'MNO010101AAA', 'Av. Industrial 100', 'Monterrey', 'NORMAL'),
 ('000001', 'Constructora Alfa', 'CAL030303CCC', 'Calle 1 #10', 'Monterrey', 'NORMAL'),
 ('000002', 'Agricola Beta', 'ABE040404DDD', 'Rancho 5', 'Saltillo', 'SUSPENDIDO');
