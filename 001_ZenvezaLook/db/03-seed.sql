-- Rows a first start of 001 needs: the settings row, the company, one administrator, and the one-row tables the forms
-- read without checking (printer name, reminder texts).
SET search_path = dbo, public;
SET client_min_messages = warning;

INSERT INTO dbo.tbdsCadenas (xnpem, xviva) VALUES ('002', 12);   -- VAT 12 % (the rate the code's 1.12 literals hold), invoice series 001-002 (srptFactufechas searches it), counters at their first values
INSERT INTO dbo.tbdsCadeDocum (xprinter) VALUES ('-');
INSERT INTO dbo.tbdsMensajesPer (msjcontrol, msjcumples)
VALUES ('Le recordamos que tiene pendiente su control visual.', '¡Feliz cumpleaños! Le desea su óptica.');

INSERT INTO dbo.tbdsCompany (empname, emppropi, empruc, empdig8, empdire, empmail, empkey, empcity, emptela, emptelc,
                             mltchief, mltprise, mltdire, mltfono, empslogan, emptitulo)
VALUES ('NUEVA MIRADA', 'ADMINISTRADOR DEL SISTEMA', '1600000002001', '-', 'PUYO', 'optica@localhost', '-', 'PUYO', '(03)2885000', '-',
        '<p>ADMINISTRADOR DEL SISTEMA</p><p>Gerente General</p>', '<p>NUEVA MIRADA - PUYO</p><br>', '<p>PUYO</p>', '<p>Telf.:(03)2885000 / -</p>',
        '-', 'ÓPTICA');

-- The administrator: user code ADMIN, key admin2024, stored as 001's Encriptar (mdlRutinas) gives it: 757F4F405E050E7778.
INSERT INTO dbo.tbdsEmpleados (trbapel, trbnom, trbced, trbusr, trbalis, trbfecna, trbcivil, trbgen, trbdom, trbciu, trbmail, trbconyu,
                               trbfonoa, trbfonob, trbfoto, trbemer, trbpare, trbfonoea, trbfonoeb)
VALUES ('DEL SISTEMA', 'ADMINISTRADOR', '1600000001', 'ADMIN', 'ADMINISTRADOR', DATE '1990-01-01', 'Soltero(a)', 'Masculino', 'PUYO',
        'PUYO', '-', '-', '-', '-', '1600000001.jpg', '-', '-', '-', '-');
INSERT INTO dbo.tbdsEmpresa (empced, empcrg, empcoel, empctt, empsue, empdcua, empdter, empfon, empcmp, emplog)
VALUES ('1600000001', 'Administrador', 1, 'Tiempo Completo', 0, 'NO', 'NO', 'NO', 0, 'ADMIN');
UPDATE dbo.tbdsCadenas SET xfelec = 2;
INSERT INTO dbo.tbdsUsuarios (usremp, usrswt, usraut) VALUES ('ADMIN', '757F4F405E050E7778', 0);

-- The cash supervisor: FrmCierrePrin lets only the login MGTORRES1/MGTORRES01 save the daily closing. Key cierre2024
-- (Encriptar: 7772475B42520C757E67).
INSERT INTO dbo.tbdsEmpleados (trbapel, trbnom, trbced, trbusr, trbalis, trbfecna, trbcivil, trbgen, trbdom, trbciu, trbmail, trbconyu,
                               trbfonoa, trbfonob, trbfoto, trbemer, trbpare, trbfonoea, trbfonoeb)
VALUES ('TORRES', 'MARIA GABRIELA', '1600000019', 'MGTORRES01', 'MGTORRES', DATE '1988-04-12', 'Soltero(a)', 'Femenino', 'PUYO',
        'PUYO', '-', '-', '-', '-', '1600000019.jpg', '-', '-', '-', '-');
INSERT INTO dbo.tbdsEmpresa (empced, empcrg, empcoel, empctt, empsue, empdcua, empdter, empfon, empcmp, emplog)
VALUES ('1600000019', 'Administrador', 2, 'Tiempo Completo', 0, 'NO', 'NO', 'NO', 0, 'MGTORRES01');
UPDATE dbo.tbdsCadenas SET xfelec = 3;
INSERT INTO dbo.tbdsUsuarios (usremp, usrswt, usraut) VALUES ('MGTORRES01', '7772475B42520C757E67', 0);

-- Lists no form fills: mail domains (FrmPacientes; "otros" opens a free-text box), banks (payments by transfer, card, cheque)
-- and cities with region, province and phone area code (city search, patient/supplier/company forms, mdlRutinas.Telefono).
INSERT INTO dbo.tbdsMails (domi) VALUES ('@gmail.com'), ('@hotmail.com'), ('@outlook.com'), ('@yahoo.com'), ('otros');
INSERT INTO dbo.tbdsFinanprise (empbco) VALUES ('BANCO PICHINCHA'), ('BANCO DEL PACIFICO'), ('BANCO GUAYAQUIL'), ('PRODUBANCO');
INSERT INTO dbo.tbdsFinancieras (bconom) VALUES ('BANCO PICHINCHA'), ('BANCO DEL PACIFICO'), ('BANCO GUAYAQUIL'), ('PRODUBANCO'),
    ('BANCO INTERNACIONAL'), ('BANCO BOLIVARIANO');
INSERT INTO dbo.tbdsPais (ecucod, ecureg, ecupro, ecuciu) VALUES
    ('02', 'SIERRA', 'PICHINCHA', 'QUITO'),
    ('04', 'COSTA', 'GUAYAS', 'GUAYAQUIL'),
    ('07', 'SIERRA', 'AZUAY', 'CUENCA'),
    ('03', 'SIERRA', 'TUNGURAHUA', 'AMBATO'),
    ('03', 'SIERRA', 'CHIMBORAZO', 'RIOBAMBA'),
    ('03', 'SIERRA', 'COTOPAXI', 'LATACUNGA'),
    ('03', 'SIERRA', 'BOLIVAR', 'GUARANDA'),
    ('06', 'SIERRA', 'IMBABURA', 'IBARRA'),
    ('06', 'SIERRA', 'CARCHI', 'TULCAN'),
    ('07', 'SIERRA', 'CAÑAR', 'AZOGUES'),
    ('07', 'SIERRA', 'LOJA', 'LOJA'),
    ('03', 'ORIENTE', 'PASTAZA', 'PUYO'),
    ('06', 'ORIENTE', 'NAPO', 'TENA'),
    ('06', 'ORIENTE', 'ORELLANA', 'FRANCISCO DE ORELLANA'),
    ('06', 'ORIENTE', 'SUCUMBIOS', 'NUEVA LOJA'),
    ('07', 'ORIENTE', 'MORONA SANTIAGO', 'MACAS'),
    ('07', 'ORIENTE', 'ZAMORA CHINCHIPE', 'ZAMORA'),
    ('06', 'COSTA', 'ESMERALDAS', 'ESMERALDAS'),
    ('05', 'COSTA', 'MANABI', 'PORTOVIEJO'),
    ('05', 'COSTA', 'MANABI', 'MANTA'),
    ('05', 'COSTA', 'LOS RIOS', 'BABAHOYO'),
    ('07', 'COSTA', 'EL ORO', 'MACHALA'),
    ('04', 'COSTA', 'SANTA ELENA', 'SANTA ELENA'),
    ('02', 'COSTA', 'SANTO DOMINGO DE LOS TSACHILAS', 'SANTO DOMINGO'),
    ('05', 'INSULAR', 'GALAPAGOS', 'PUERTO BAQUERIZO MORENO');

-- Visual-therapy catalogue FrmOrdenTerapia picks from (no form maintains it): exercises with their stage, time and picture,
-- objectives, materials, demands, and the procedures (7-character codes) with their steps.
INSERT INTO dbo.tbdsTeraEtapa (trecode, treeta) VALUES ('ET1', 'ETAPA 1: MONOCULAR'), ('ET2', 'ETAPA 2: BINOCULAR');
INSERT INTO dbo.tbdsTerapias (trpcode, trpterap, trpetapa, trpima, trptiempo) VALUES
    ('TV001', 'CORDON DE BROCK', 'ET2', decode('iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAIAAACQkWg2AAAAFElEQVR4nGP4TyJgGNUwqmH4agAAr639H708R/EAAAAASUVORK5CYII=', 'base64'), '10 min.'),
    ('TV002', 'CARTAS DE HART', 'ET1', decode('iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAIAAACQkWg2AAAAFElEQVR4nGP4TyJgGNUwqmH4agAAr639H708R/EAAAAASUVORK5CYII=', 'base64'), '5 min.');
INSERT INTO dbo.tbdsTeraObje (trocode, troobj) VALUES ('TV001', 'MEJORAR LA CONVERGENCIA'), ('TV001', 'ELIMINAR LA SUPRESION'),
    ('TV002', 'MEJORAR LA ACOMODACION');
INSERT INTO dbo.tbdsTeraMater (trmcode, trmmater) VALUES ('TV001', 'CORDON CON TRES CUENTAS'), ('TV002', 'CARTAS DE HART'), ('TV002', 'PARCHE');
INSERT INTO dbo.tbdsTeraDeman (trdcode, trdnom) VALUES ('TV001', 'CONVERGENCIA'), ('TV001', 'FUSION'), ('TV002', 'ACOMODACION');
INSERT INTO dbo.tbdsTeraTipo (tiptcode, tipdcode, tipdnom) VALUES ('TV001', 'PRC0001', 'CUENTA A 40 CM'), ('TV001', 'PRC0002', 'CUENTA A 1 M'),
    ('TV002', 'PRC0003', 'LECTURA CERCA-LEJOS');
INSERT INTO dbo.tbdsTeraTidet (trecode, treter) VALUES ('PRC0001', 'FIJAR LA CUENTA Y VER DOS CORDONES EN X'), ('PRC0002', 'MOVER LA CUENTA HACIA LA NARIZ'),
    ('PRC0003', 'LEER UNA LINEA CERCA Y UNA LEJOS ALTERNANDO');

-- The lens supplier Lentes > Factura Elens invoices (SrptSoliLenteElens lists only the code PR.30013 and, for its RUC,
-- builds the invoice authorization with the sequence 20082010).
INSERT INTO dbo.tbdsProvee (prvruc, prvcod, prvtip, prvemp, prvrep, prvali, prvdir, prvmail, prvcasi, prvpais, prvrgs, prvprov, prvciu,
                            prvfonoa, prvfonob, prvfonoc, prvfonop, prvobs, prvsecu)
VALUES ('1790827356001', 'PR.30013', 'PV', 'ELENS', '-', 'ELENS', 'QUITO', '-', '-', 'ECUADOR', 'SIERRA', 'PICHINCHA', 'QUITO',
        '(02)2500000', '-', '-', '(02)2500000', '-', '20082010');

-- Frame price groups A to Z (the letters of Cambio de Grupo and of the brands in Armazones): default sale and minimum
-- prices with VAT, which FrmProdArmazon and FrmProduCambio read by letter.
INSERT INTO dbo.tbdsProArmCos (paccode, pacmay, pacmin)
SELECT chr(64 + n), 10 * (n + 1), 8 * (n + 1) FROM generate_series(1, 26) AS n;

-- Occupations a patient's record picks from (FrmPacientes, the exam's ACTUALIZAR DATOS); both screens add more.
INSERT INTO dbo.tbdsAnexos (optsg, optnom) VALUES ('OCP', 'AGRICULTOR'), ('OCP', 'AMA DE CASA'), ('OCP', 'COMERCIANTE'),
    ('OCP', 'EMPLEADO PRIVADO'), ('OCP', 'EMPLEADO PUBLICO'), ('OCP', 'ESTUDIANTE'), ('OCP', 'JUBILADO');
