-- issue 7: CRM activity types, some contacts and cases.
DELETE FROM CRM_TiposActividades WHERE Id_TipoActividad BETWEEN 1 AND 5;
INSERT INTO CRM_TiposActividades (Id_TipoActividad, Descripcion) VALUES
 (1, 'LLAMADA SALIENTE'), (2, 'LLAMADA ENTRANTE'), (3, 'CORREO'), (4, 'PERSONAL'), (5, 'WEB');
SELECT setval(pg_get_serial_sequence('crm_tiposactividades', 'id_tipoactividad'), 5);

DELETE FROM Contactos WHERE Id_Contacto BETWEEN 1 AND 3;
INSERT INTO Contactos (Id_Contacto, Id_Cliente, Nombre) VALUES
 (1, '000001', 'Ing. Roberto Salinas'), (2, '000001', 'Lic. Ana Torres'), (3, '000002', 'Sr. Tomas Rios');
SELECT setval(pg_get_serial_sequence('contactos', 'id_contacto'), 3);

DELETE FROM Casos WHERE Caso BETWEEN 1 AND 2;
INSERT INTO Casos (Caso, FechaCreacion, Id_Empresa, Sucursal, id_Cliente, ServicioTaller, TipoCaso, EstatusCaso,
                   id_FolioServicio, Origen, Prioridad, ChecaVence, FechaVence, Descripcion, Genera, AsignadoA,
                   Id_MecanicoResponsable, Fum, id_Usuario) VALUES
 (1, CURRENT_DATE - 3, 'DZA', 'MTY', '000001', '0', 'PROBLEMA', 'ACTIVO', '0', 'TELEFONO', 'ALTA', 'NO', CURRENT_DATE - 3,
  'la retroexcavadora pierde aceite hidraulico', 1, 1, 0, now(), 'ADMIN'),
 (2, CURRENT_DATE - 10, 'DZA', 'MTY', '000002', '0', 'INFORMACION', 'FINALIZADO', '0', 'CORREO', 'NORMAL', 'NO', CURRENT_DATE - 10,
  'pide precios de refacciones', 1, 2, 0, now(), 'ADMIN');
SELECT setval(pg_get_serial_sequence('casos', 'caso'), GREATEST(2, (SELECT max(Caso) FROM Casos)));
