-- issue 10: the order types and the labour types.
INSERT INTO Tipo_OrdenesServicio (Id_OS, Clasificacion) VALUES
 (1, 'FACTURABLE'), (2, 'GARANTIA'), (3, 'REPROCESO'), (4, 'CONCESION'), (5, 'PROPIO'), (6, 'PDI'),
 (7, 'LIMPIEZA'), (8, 'CAPACITACION'), (9, 'TRASLADOS')
ON CONFLICT DO NOTHING;
SELECT setval(pg_get_serial_sequence('tipo_ordenesservicio', 'id_os'), (SELECT max(Id_OS) FROM Tipo_OrdenesServicio));

INSERT INTO TiposMO (Id_TipoMO, TipoMO, Iva) VALUES
 (1, 'MECANICA', 16), (2, 'ELECTRICA', 16), (3, 'HIDRAULICA', 16), (4, 'SOLDADURA', 16), (5, 'DIAGNOSTICO', 16)
ON CONFLICT DO NOTHING;
SELECT setval(pg_get_serial_sequence('tiposmo', 'id_tipomo'), (SELECT max(Id_TipoMO) FROM TiposMO));
