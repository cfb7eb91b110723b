-- issue 6: movement types, contracts and two inspection checklists to pick from.
INSERT INTO TiposMovimientoMaquinaria (Id_TipoMovimiento, TipoMovimiento) VALUES
 (1, 'ENTRADA'), (2, 'TRASLADO'), (3, 'PRESTAMO'), (4, 'DEMOSTRACION'), (5, 'RENTA'), (6, 'DEVOLUCION')
 ON CONFLICT DO NOTHING;
INSERT INTO Contratos (Contrato, Id_Cliente, Descripcion, FechaInicio, FechaFin) VALUES
 ('CT-0001', '000001', 'Renta de maquinaria con mantenimiento diario', '2024-01-01', '2030-12-31'),
 ('CT-0002', '000001', 'Mantenimiento preventivo de flotilla', '2024-06-01', '2030-12-31')
 ON CONFLICT DO NOTHING;
INSERT INTO InspeccionMaq (Serie, Folio, Id_Maquinaria, Tipo, Fecha, Horas, DeDir, DeCiudad, DeEdo, DePais, ADir, ACiudad, AEdo, APais, Chofer, TipoTransporte, Transporte, Placas) VALUES
 ('CHK', 1, 1, 'MOVIMIENTO', '2024-05-10 09:00', 1250, 'Av. Industrial 100', 'Monterrey', 'Nuevo Leon', 'Mexico', 'Calle 1 #10', 'Monterrey', 'Nuevo Leon', 'Mexico', 'Jose Ruiz', 'PROPIO', 'Lowboy 01', 'RT-1234'),
 ('CHK', 2, 3, 'MOVIMIENTO', '2024-05-12 10:30', 830, 'Rancho 5', 'Saltillo', 'Coahuila', 'Mexico', 'Av. Industrial 100', 'Monterrey', 'Nuevo Leon', 'Mexico', 'Luis Gomez', 'CLIENTE', 'Plataforma', 'SX-5678')
 ON CONFLICT DO NOTHING;
INSERT INTO Folios_InspeccionMAQ (Serie, Folio, Id_Empleado) VALUES ('CHK', 1, 1), ('CHK', 2, 2) ON CONFLICT DO NOTHING;
