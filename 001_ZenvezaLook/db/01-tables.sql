-- 001_ZenvezaLook database, PostgreSQL 15, schema dbo: the tables and columns 001's code reads and writes.
-- Types follow how the code reads and writes each column: amounts numeric(12,2) (read back as Decimal), counters integer,
-- quantities that may arrive as "1.00" numeric(10,0), dates that the code compares by day date, moments timestamp(0),
-- images and files bytea, everything else varchar (the code stores "-" for empty values, also in Rx and date-like text fields).
-- Column order matters where the code inserts without a column list or reads SELECT * by position (noted per table).
-- Loaded by psql in name order (01-tables.sql, 02-procedures.sql, 03-seed.sql).

SET client_min_messages = warning;
DROP SCHEMA IF EXISTS dbo CASCADE;
CREATE SCHEMA dbo;
SET search_path = dbo, public;

-- ---------------------------------------------------------------- settings and company
-- One row: VAT percent, invoice series, counters (each holds the last number used unless noted).
CREATE TABLE dbo.tbdsCadenas (
    xviva      integer        NOT NULL DEFAULT 12,    -- VAT percent (12: the code's 1.12 literals)
    xnest      varchar(3)     NOT NULL DEFAULT '001', -- invoice establishment
    xnpem      varchar(3)     NOT NULL DEFAULT '001', -- invoice emission point
    xfac       integer        NOT NULL DEFAULT 0,     -- last invoice number
    xncred     integer        NOT NULL DEFAULT 0,     -- last credit note number
    xgasto     integer        NOT NULL DEFAULT 0,     -- last expense number
    xpgd       integer        NOT NULL DEFAULT 0,     -- last supplier payment number
    xterap     integer        NOT NULL DEFAULT 1,     -- next therapy number (FrmOrdenTerapia shows it as is)
    xprodus    integer        NOT NULL DEFAULT 0,     -- last lens product id
    xfelec     integer        NOT NULL DEFAULT 1,     -- next employee e-invoice working id (empcoel)
    xapicedu   integer        NOT NULL DEFAULT 0,     -- ID-card lookups made
    xmesfactu  numeric(12,2)  NOT NULL DEFAULT 0,     -- amount invoiced this month
    xiess      numeric(8,2)   NOT NULL DEFAULT 9.45,  -- IESS percent
    xdcua      numeric(12,2)  NOT NULL DEFAULT 460,   -- basic salary (décimo cuarto)
    xfreser    numeric(8,2)   NOT NULL DEFAULT 8.33,  -- reserve fund percent
    xupdate    integer        NOT NULL DEFAULT 0,     -- 1 = an update is pending (MdiPrincipal asks)
    xodt       integer        NOT NULL DEFAULT 10000, -- last work order number (ODT:nnnnn, five digits)
    xcrt       integer        NOT NULL DEFAULT 100,   -- last certificate number (CRT:nnn)
    xexa       integer        NOT NULL DEFAULT 1000,  -- last exam number (EXA:nnnn)
    xvdt       integer        NOT NULL DEFAULT 1000,  -- last sale number (VDT:nnnn)
    xcmp       integer        NOT NULL DEFAULT 10000  -- last cash receipt number (CMP:nnnnn)
);

CREATE TABLE dbo.tbdsCadeDocum (
    xprinter   varchar NOT NULL DEFAULT '-'
);

-- One row: the optical shop. empmail/empkey are the SMTP credentials; empsigna the signature image.
CREATE TABLE dbo.tbdsCompany (
    empname    varchar,
    emppropi   varchar,
    empruc     varchar(13),
    empdig8    varchar,
    empdire    varchar,
    empmail    varchar,
    empkey     varchar,
    empcity    varchar,
    emptela    varchar,
    emptelc    varchar,
    mltchief   varchar,
    mltprise   varchar,
    mltdire    varchar,
    mltfono    varchar,
    empslogan  varchar,
    emptitulo  varchar,
    empsigna   bytea
);

CREATE TABLE dbo.tbdsFinanprise (empbco varchar NOT NULL);       -- banks for transfers
CREATE TABLE dbo.tbdsFinancieras (bconom varchar NOT NULL);      -- banks for cheques/cards
CREATE TABLE dbo.tbdsMails (domi varchar NOT NULL);              -- mail domains ("@gmail.com")
CREATE TABLE dbo.tbdsAnexos (optsg varchar(3) NOT NULL, optnom varchar NOT NULL);   -- OCP occupations, PRF professions
CREATE TABLE dbo.tbdsPais (ecucod varchar, ecureg varchar, ecupro varchar, ecuciu varchar);  -- region, province, city
CREATE TABLE dbo.tbdsMensajesPer (msjcontrol varchar, msjcumples varchar);   -- one row: reminder and birthday texts
CREATE TABLE dbo.tbdsAgenda (      -- SELECT * read by position in FrmAgenda
    agdcate varchar, agdemp varchar, agdrep varchar, agddir varchar, agdcity varchar,
    agdmail varchar, agdtelea varchar, agdtelec varchar, agddesc varchar, agdweb varchar
);

-- ---------------------------------------------------------------- staff, users, payroll
CREATE TABLE dbo.tbdsEmpleados (
    trbapel    varchar,
    trbnom     varchar,
    trbced     varchar(13) PRIMARY KEY,
    trbusr     varchar(15),
    trbalis    varchar,
    trbfecna   date,
    trbcivil   varchar,
    trbgen     varchar(10),
    trbdom     varchar,
    trbciu     varchar,
    trbmail    varchar,
    trbconyu   varchar,
    trbfonoa   varchar,
    trbfonob   varchar,
    trbfoto    varchar,
    trbemer    varchar,
    trbpare    varchar,
    trbfonoea  varchar,
    trbfonoeb  varchar
);
CREATE TABLE dbo.tbdsEmpleHijos (hjecedu varchar(13), hjenombres varchar, hjefechas date);   -- sp_employchild
-- Staff contract and role; emplog is the user code.
CREATE TABLE dbo.tbdsEmpresa (
    empced     varchar(13),
    empcrg     varchar,          -- Administrador, Optómetra, Vendedor, Asistente ...
    empcoel    integer,          -- e-invoice working id of this user
    empctt     varchar,          -- contract ("Tiempo Completo")
    empsue     numeric(12,2),
    empdcua    varchar(2),       -- SI/NO
    empdter    varchar(2),
    empfon     varchar(2),
    empcmp     numeric(12,2),
    emplog     varchar(15)
);
-- Login: usrswt holds the key in the form Encriptar gives it; usraut = 1 while the user has a work order open.
CREATE TABLE dbo.tbdsUsuarios (
    usremp     varchar(15) PRIMARY KEY,
    usrswt     varchar NOT NULL,
    usraut     integer NOT NULL DEFAULT 0
);
CREATE TABLE dbo.tbdsSignaPrint (rfsUsr varchar(15), rfsNomi varchar, rfsTitu varchar, rfsSigna bytea, rfsPrint bytea);
CREATE TABLE dbo.tbdsAdelFalta (
    adlfecha   date,
    adltipo    varchar,          -- ADELANTO / FALTANTE
    adlusr     varchar(15),
    adldetal   varchar,
    adltotal   numeric(12,2),
    adlcta     varchar,
    adlvalpar  numeric(12,2),
    adlest     varchar           -- PENDIENTE / COBRADO
);
CREATE TABLE dbo.tbdsComprasPerso (   -- SELECT * read by position in FrmCompraPerso/FrmRoles
    buyemp       varchar,
    buycode      varchar(15),
    buyfecha     date,
    buylocal     varchar,
    buyfactu     varchar,
    buytipo      varchar,
    buyvalor     numeric(12,2),
    buypago      varchar,          -- UN MES / DIFERIDO
    buycuotas    varchar,          -- FrmAdelantos writes "n/m" into this grid cell
    buynumcuota  integer,
    buyvalpag    numeric(12,2),
    buyfechapago varchar,          -- month name
    buysaldo     numeric(12,2),
    buyestado    varchar,          -- PENDIENTE / CANCELADO
    buyobserva   varchar,
    buydescontar varchar(2)        -- SI / NO
);
CREATE TABLE dbo.tbdsRoles (
    rolusr varchar(15), rolmes varchar, rolanio integer,
    rolsbasi numeric(12,2), roldcua numeric(12,2), roldter numeric(12,2), rolfon numeric(12,2), roloin numeric(12,2),
    rolies numeric(12,2), rolpres numeric(12,2), rolcomp numeric(12,2), roladel numeric(12,2), roloeg numeric(12,2),
    rolin numeric(12,2), roleg numeric(12,2), roltot numeric(12,2)
);

-- ---------------------------------------------------------------- patients, queue, agreements
CREATE TABLE dbo.tbdsPacientes (
    pctid      varchar(5),
    pctcod     varchar(10) PRIMARY KEY,   -- "PC:nnnnn"
    pctced     varchar(13),
    pctapel    varchar,
    pctnom     varchar,
    pctalia    varchar,                   -- "surname name"
    pctfena    date,
    pctciv     varchar,
    pctgen     varchar,
    pctmail    varchar,
    pctdis     varchar,
    pctciu     varchar,
    pctprov    varchar,
    pctreg     varchar,
    pctocp     varchar,
    pctprf     varchar,
    pctdir     varchar,
    pcttela    varchar,
    pcttelc    varchar,
    pctvinc    varchar,
    pctemp     varchar,
    pctregpac  timestamp(0),
    pctestate  varchar
);
CREATE TABLE dbo.tbdsHistonum (codpaciente varchar(10), numhistoria integer NOT NULL DEFAULT 1);
CREATE TABLE dbo.tbdsMensajes (msjcode varchar(10), msjmesa varchar, msjpacy varchar);
CREATE TABLE dbo.tbdsClientes (vtaced varchar(13), vtacli varchar, vtadir varchar, vtacity varchar, vtafonoa varchar, vtafonob varchar);
CREATE TABLE dbo.tbdsTurnos (
    trnnum     integer,
    trncode    varchar(10),
    trnnombre  varchar,
    trnestado  varchar,        -- EN TURNO -> EN ESPERA -> oATENDIDO
    trnfecha   date NOT NULL DEFAULT current_date
);
CREATE TABLE dbo.tbdsEmpCon (      -- agreement companies; SELECT * in FrmEmpConvLista
    ecvruc varchar(13), ecvcod varchar, ecvemp varchar, ecvconta varchar, ecvdir varchar, ecvtlfa varchar,
    ecvtlfc varchar, ecvciu varchar, ecvpro varchar, ecvreg varchar, ecvmail varchar
);
CREATE TABLE dbo.tbdsEmpConProd (ecpemp varchar, ecppro varchar, ecpprc numeric(8,2));   -- discount percent per product group
CREATE TABLE dbo.tbdsEmpConNom (   -- SELECT * read by position: code, id, surnames, names, value, state
    nmccod varchar, nmcced varchar(13), nmcapel varchar, nmcnom varchar, nmcval numeric(12,2), nmcest varchar
);

-- ---------------------------------------------------------------- exams (keyed by patient code + history number)
CREATE TABLE dbo.tbdsExaGeneral (
    exacodpaci varchar(10), exanumisto varchar, exausr varchar(15), exafechisto date, exaedad varchar,
    exampc varchar, exaante varchar, exasinto varchar, exasignos varchar, exadiagod varchar, exadiagoi varchar,
    exacieod varchar, exacieoi varchar, exatrata varchar, exaexam varchar, exaviscro varchar, examoti varchar,
    exatest varchar, exappc varchar, exaoftal varchar, exaobs varchar, exalenod varchar, exalenoi varchar,
    exalenodl varchar, exalenoil varchar, exatpvis varchar, exaimg varchar, exafeant date, exatime varchar,
    exafecha date
);
CREATE TABLE dbo.tbdsExaAgv (agvcodpaci varchar(10), agvnumisto varchar, agvod varchar, agvoi varchar, agvodc varchar, agvoic varchar);
CREATE TABLE dbo.tbdsExaAutoref (atrcodpaci varchar(10), atrnumisto varchar, atrodesf varchar, atrodcyl varchar, atrodeje varchar,
    atroiesf varchar, atroicyl varchar, atroieje varchar);
CREATE TABLE dbo.tbdsExaRxFi (rxfcodpaci varchar(10), rxfnumisto varchar, rxfodesf varchar, rxfodcyl varchar, rxfodeje varchar,
    rxfodav varchar, rxfodavc varchar, rxfoiesf varchar, rxfoicyl varchar, rxfoieje varchar, rxfoiav varchar, rxfoiavc varchar,
    rxfaoav varchar, rxfaoavc varchar, rxfdp varchar, rxfalt varchar, rxfadd varchar, rxfodvalp varchar, rxfodejep varchar,
    rxfodbasep varchar, rxfoivalp varchar, rxfoiejep varchar, rxfoibasep varchar);
CREATE TABLE dbo.tbdsExaRxAn (rxacodpaci varchar(10), rxanumisto varchar, rxaodesf varchar, rxaodcyl varchar, rxaodeje varchar,
    rxaodav varchar, rxaodavc varchar, rxaoiesf varchar, rxaoicyl varchar, rxaoieje varchar, rxaoiav varchar, rxaoiavc varchar,
    rxaaoav varchar, rxaaoavc varchar, rxadp varchar, rxaalt varchar, rxaadd varchar, rxaobs varchar, rxaodvalp varchar,
    rxaodejep varchar, rxaodbasep varchar, rxaoivalp varchar, rxaoiejep varchar, rxaoibasep varchar);
CREATE TABLE dbo.tbdsExaRxTo (rxtcodpaci varchar(10), rxtnumisto varchar, rxtodesf varchar, rxtodcyl varchar, rxtodeje varchar,
    rxtodav varchar, rxtodavc varchar, rxtoiesf varchar, rxtoicyl varchar, rxtoieje varchar, rxtoiav varchar, rxtoiavc varchar,
    rxtaoav varchar, rxtaoavc varchar, rxtdp varchar, rxtalt varchar, rxtadd varchar);
CREATE TABLE dbo.tbdsExaRxPa (rxpcodpaci varchar(10), rxpnumisto varchar, rxpodesf varchar, rxpodcyl varchar, rxpodeje varchar,
    rxpodav varchar, rxpodavc varchar, rxpoiesf varchar, rxpoicyl varchar, rxpoieje varchar, rxpoiav varchar, rxpoiavc varchar,
    rxpaoav varchar, rxpaoavc varchar, rxpdp varchar, rxpalt varchar, rxpadd varchar);
CREATE TABLE dbo.tbdsExaKerat (kercodpaci varchar(10), kernumisto varchar, kerodhori varchar, kerodverti varchar, kerodeje varchar,
    kerodcyl varchar, keroihori varchar, keroiverti varchar, keroieje varchar, keroicyl varchar);
CREATE TABLE dbo.tbdsExaLentecon (ktmcodpaci varchar(10), ktmnumisto varchar,
    ktmpd1d varchar, ktmpd1i varchar, ktmcb1d varchar, ktmcb1i varchar, ktmdim1d varchar, ktmdim1i varchar, ktmdis1d varchar, ktmdis1i varchar,
    ktmsob1d varchar, ktmsob1i varchar, ktmee1d varchar, ktmee1i varchar, ktmav1d varchar, ktmav1i varchar, ktmrcb1d varchar, ktmrcb1i varchar,
    ktmrdi1d varchar, ktmrdi1i varchar,
    ktmpd2d varchar, ktmpd2i varchar, ktmcb2d varchar, ktmcb2i varchar, ktmdim2d varchar, ktmdim2i varchar, ktmdis2d varchar, ktmdis2i varchar,
    ktmsob2d varchar, ktmsob2i varchar, ktmee2d varchar, ktmee2i varchar, ktmav2d varchar, ktmav2i varchar, ktmrcb2d varchar, ktmrcb2i varchar,
    ktmrdi2d varchar, ktmrdi2i varchar,
    ktmpd3d varchar, ktmpd3i varchar, ktmcb3d varchar, ktmcb3i varchar, ktmdim3d varchar, ktmdim3i varchar, ktmdis3d varchar, ktmdis3i varchar,
    ktmsob3d varchar, ktmsob3i varchar, ktmee3d varchar, ktmee3i varchar, ktmav3d varchar, ktmav3i varchar, ktmrcb3d varchar, ktmrcb3i varchar,
    ktmrdi3d varchar, ktmrdi3i varchar,
    ktmpdld varchar, ktmpdli varchar, ktmcbld varchar, ktmcbli varchar, ktmdimld varchar, ktmdimli varchar, ktmdisld varchar, ktmdisli varchar,
    ktmeeld varchar, ktmeeli varchar, ktmmatd varchar, ktmmati varchar, ktmcold varchar, ktmcoli varchar, ktmotrd varchar, ktmotri varchar);
-- Scratch table of FrmExaUnificar: INSERT ... SELECT exafechisto, exacodpaci, exanumisto, 1 and read by position.
CREATE TABLE dbo.tbdsExaUnificar (unffecha timestamp(0), unfpacy varchar(10), unfhisto varchar, unfnhis varchar);
-- Lenses and extras recommended at an exam.
CREATE TABLE dbo.tbdsLenteRecL (ltrlcodepa varchar(10), ltrlnhisto varchar, ltrlvista varchar, ltrlojo varchar, ltrlcode varchar);
CREATE TABLE dbo.tbdsLenteRecA (ltrlacodepa varchar(10), ltrlanhisto varchar, ltrlavista varchar, ltrlaojo varchar, ltrlacode varchar);

-- ---------------------------------------------------------------- visual therapy
CREATE TABLE dbo.tbdsTerapias (trpcode varchar, trpterap varchar, trpetapa varchar, trpima bytea, trptiempo varchar);   -- trpima: the exercise picture (FrmOrdenTerapia reads Byte())
CREATE TABLE dbo.tbdsTeraEtapa (trecode varchar, treeta varchar);
CREATE TABLE dbo.tbdsTeraMater (trmcode varchar, trmmater varchar);
CREATE TABLE dbo.tbdsTeraObje (trocode varchar, troobj varchar);
CREATE TABLE dbo.tbdsTeraDeman (trdcode varchar, trdnom varchar);
CREATE TABLE dbo.tbdsTeraTipo (tiptcode varchar, tipdcode varchar, tipdnom varchar);
CREATE TABLE dbo.tbdsTeraTidet (trecode varchar, treter varchar);
CREATE TABLE dbo.tbdsOrdTerapia (
    trpcode varchar, trppaci varchar(10), trpfec timestamp(0), trpfecx date,
    agvodvl varchar, agvoivl varchar, agvodvc varchar, agvoivc varchar,
    dsvodmed varchar, dsvodeje varchar, dsvodbase varchar, dsvoimed varchar, dsvoieje varchar, dsvoibase varchar,
    rsod varchar, osod varchar, rtod varchar, oiod varchar, riod varchar, rsoi varchar, osoi varchar, rtoi varchar, oioi varchar, rioi varchar,
    trpprog varchar
);
CREATE TABLE dbo.tbdsOrdTerEjer (trdcode varchar, trdejer varchar, trdnom varchar, trdtime varchar, trdmater varchar, trddema varchar, trdfecha date);
CREATE TABLE dbo.tbdsOrdEjerPro (trpcode varchar, trpejer varchar, trpprode varchar, trpproce varchar);

-- ---------------------------------------------------------------- products and stock
CREATE TABLE dbo.tbdsProductos (
    prdId      serial,
    prdcate    varchar,          -- ARMAZONES, ARMESTUCHE, L. CONTACTO, L. LECTURA, REPUESTOS, SERVICIOS, VARIOS, CERTIFICADO ...
    prdgrupo   varchar,
    prdcode    varchar,
    prdnomdis  varchar,
    prdmar     varchar,
    prdmode    varchar,
    prdmater   varchar,
    prdcolor   varchar,
    prdprove   varchar,
    prdadic    varchar(2),       -- SI/NO: a frame comes with its case (ARMESTUCHE)
    prddias    integer NOT NULL DEFAULT 0
);
CREATE TABLE dbo.tbdsProdCostos (    -- prices without VAT
    prdvcate varchar, prdvmarca varchar, prdvgrupo varchar, prdvcode varchar,
    prdvpreven numeric(12,2) NOT NULL DEFAULT 0, prdvpremin numeric(12,2) NOT NULL DEFAULT 0
);
-- Inserted positionally: VALUES ('ARMAZONES', marca, grupo, code, '1', local).
CREATE TABLE dbo.tbdsProdStock (
    prdscate varchar, prdsmarca varchar, prdsgrupo varchar, prdscode varchar, prdscanti integer NOT NULL DEFAULT 0, prdslocal varchar
);
CREATE TABLE dbo.tbdsProdDetalle (prdcate varchar, prdcode varchar, prdnombre varchar);   -- ARM/LCT/LLT/LTS lists: MRK MDL MAT CLR TPO NMB
CREATE TABLE dbo.tbdsProduMarks (prdmrk varchar, prdsgl varchar);
CREATE TABLE dbo.tbdsProArmCos (paccode varchar, pacmay numeric(12,2), pacmin numeric(12,2));
CREATE TABLE dbo.tbdsProduDesto (prdcated varchar, prdcoded varchar, prdmard varchar, prdpred numeric(12,2));   -- discounted frames
CREATE TABLE dbo.tbdsProduLenConta (     -- contact lenses (mdlRutinas.ProductosB)
    prdcate varchar, prdcode varchar, prddise varchar, prdmar varchar, prdcolor varchar, prdtipo varchar, prdprove varchar,
    prdesfmax varchar, prdesfmin varchar, prdcylmax varchar, prdcylmin varchar, prdaddmax varchar, prdaddmin varchar, prdcaja varchar
);
CREATE TABLE dbo.tbdsKardex (
    krdid     serial,
    krdfec    timestamp(0),
    krdlocal  varchar,
    krddocu   varchar,
    krdmarca  varchar,
    krdgrupo  varchar,
    krdcode   varchar,
    krding    integer NOT NULL DEFAULT 0,
    krdegr    integer NOT NULL DEFAULT 0,
    krdtotal  integer NOT NULL DEFAULT 0,
    krdtipo   varchar,           -- INGRESO / EGRESO / SALDO (srptKardexin)
    krdcanti  integer,
    krdmode   varchar,
    krdmater  varchar,
    krdprov   varchar,
    krdpren   numeric(12,2),
    krdprem   numeric(12,2)
);
-- Lens catalogue; text lengths as SyvonoDataSet's tbdsVentaLente (filled from this table).
CREATE TABLE dbo.tbdsProduLentes (
    lenid       integer,
    lencate     varchar,          -- LENTES / LCONTA
    lencode     varchar(20),
    lenprov     varchar(50),
    lendise     varchar(15),      -- MONOFOCALES, BIFOCALES, PROGRESIVOS, L. CONTACTO
    lensubdi    varchar(20),
    lentipo     varchar(15),
    lencondi    varchar(10),
    lenmarkA    varchar(25),
    lenmarkB    varchar(25),
    lennombre   varchar(50),
    lenmater    varchar(15),
    lenclase    varchar(20),
    lencolorA   varchar(20),
    lencolorB   varchar(20),
    lencolorC   varchar(20),
    lenprotA    varchar(25),
    lenprotB    varchar(25),
    lenprotC    varchar(25),
    lenprotD    varchar(25),
    lenprotE    varchar(25),
    lenprotF    varchar(25),
    lenprotG    varchar(25),
    lenprotH    varchar(25),
    lenprotI    varchar(25),
    lenprotJ    varchar(25),
    lendias     integer NOT NULL DEFAULT 0,
    lenestate   varchar,
    lenvende    varchar(15),
    lenprecio   numeric(8,2) NOT NULL DEFAULT 0,
    lenindi     varchar(20),
    leninlim    varchar,
    lenindice   varchar(20),
    lenaltu     varchar(2),
    lenaltud    varchar(13),
    lendiame    varchar(10),
    lencoloress varchar
);
-- Lenses that fit one prescription, per seller (sp_findlunassss fills, sp_odtelimedi empties); SyvonoDataSet.tbdsVentaLente.
CREATE TABLE dbo.tbdsVentaLente (
    lennombre varchar(50) NOT NULL, lenmater varchar(15) NOT NULL, lenindice varchar(20) NOT NULL, lencolorA varchar(20) NOT NULL,
    lencolorB varchar(20) NOT NULL, lenprotA varchar(25) NOT NULL, lenprotB varchar(25) NOT NULL, lenprecio numeric(8,2) NOT NULL,
    lenaltu varchar(2) NOT NULL, lenmarkA varchar(25) NOT NULL, lendise varchar(15) NOT NULL, lensubdi varchar(20) NOT NULL,
    lentipo varchar(15) NOT NULL, lenclase varchar(20) NOT NULL, lencolorC varchar(20) NOT NULL, lencode varchar(20) NOT NULL,
    lenprov varchar(50) NOT NULL, lencondi varchar(10) NOT NULL, lenindi varchar(20) NOT NULL, lenvende varchar(15) NOT NULL,
    lenaltud varchar(13) NOT NULL, lendiame varchar(10) NOT NULL, lenid integer NOT NULL
);
-- Ranges of each lens: "l"/"esfcyl"/"cyl"/"addl"/"tl" limits as typed (text) and as numbers (the "n" copies).
CREATE TABLE dbo.tbdsProLenMed (
    medcode varchar(20), meddiame varchar,
    medesflmi varchar, medesflma varchar, medesflmin numeric(6,2), medesflman numeric(6,2),
    medesfcylmi varchar, medesfcylma varchar, medesfcylmin numeric(6,2), medesfcylman numeric(6,2),
    medcylmi varchar, medcylma varchar, medcylmin numeric(6,2), medcylman numeric(6,2),
    medaddlmi varchar, medaddlma varchar, medaddlmin numeric(6,2), medaddlman numeric(6,2),
    medtlmi varchar, medtlma varchar, medtlmin numeric(6,2), medtlman numeric(6,2),
    medpris varchar, medprisn numeric(6,2)
);
CREATE TABLE dbo.tbdsProLenValo (valcode varchar(20), valcosto numeric(12,2), valprecio numeric(12,2), valmini numeric(12,2), valaux varchar);
CREATE TABLE dbo.tbdsProLenCodes (codigo varchar, secuencia integer);
CREATE TABLE dbo.tbdsProLenNom (nomlen varchar);
CREATE TABLE dbo.tbdsProLenCat (lenctg varchar, sglctg varchar);     -- pdso/sdso/tdso/mtr/clse/pptr lists
CREATE TABLE dbo.tbdsProLenMrk (nommrk varchar, sglmrk varchar);     -- mrkA / mrkB
CREATE TABLE dbo.tbdsProLenCol (nomcol varchar, sglcol varchar);     -- prclr / seclr / trclr
CREATE TABLE dbo.tbdsProLenAdi (adsId serial, adscat varchar, adscode varchar(4), adsprod varchar);   -- lens extras (ADICIONALES)
-- Warehouse lenses (treatment, sphere, cylinder as text "+0.00"/"-0.00").
CREATE TABLE dbo.tbdsProLenBode (bdgprot varchar, bdgesf varchar, bdgcyl varchar, bdgstock integer NOT NULL DEFAULT 0, bdglimite integer NOT NULL DEFAULT 0);

-- ---------------------------------------------------------------- work orders, sales and cash
CREATE TABLE dbo.tbdsOrdTrabajo (
    ordnum      varchar(12) PRIMARY KEY,  -- "ODT:nnnnn", "CRT:nnn", "EXA:nnnn", "VDT:nnnn"
    ordtip      varchar,                  -- Ord. Trabajo / Ord. Crédito / Ord. Venta / Certificado / Examen Visual
    ordusr      varchar(15),
    ordfec      date,
    ordhora     varchar,
    ordhistory  varchar,
    ordcodcli   varchar(10),
    ordcedcli   varchar(13),
    ordvin      varchar,
    ordprise    varchar,
    ordcedvin   varchar,
    ordopt      varchar,
    ordfecex    date,
    ordestado   varchar,                  -- SOLICITAR / NO SOLICITAR / LLEGADO / TERMINADO / ENTREGADO / -
    ordautoriza varchar,
    ordcondi    varchar,                  -- PENDIENTE / CANCELADO / AnulaXCam
    ordtrabajo  varchar,                  -- POR ENTREGAR / ENTREGADO / ANULADO
    ordsnarma   varchar,
    ordbarra    varchar,
    ordnodt     varchar,                  -- annulment: document, user, date, time ("-" until annulled)
    ordnusr     varchar,
    ordnfec     varchar,
    ordnhor     varchar,
    ordfecent   date,
    ordsubto    numeric(12,2),
    orddesc     numeric(12,2),
    ordbase     numeric(12,2),
    ordiva      numeric(12,2),
    ordtotal    numeric(12,2),
    ordabono    numeric(12,2),
    ordsaldo    numeric(12,2),
    ordobser    varchar,
    ordfpago    varchar(2),               -- SRI payment code 01/16/19/20
    ordlocal    varchar
);
-- Items of the order being built, per seller (vtmpcodeusr); read by position in FrmOrdenTrabajo.
CREATE TABLE dbo.tbdsVtaTemp (
    vtmpid      serial,
    vtmpcodeusr varchar(15),
    vtmpcate    varchar,
    vtmpcanti   numeric(10,0),
    vtmpcode    varchar,
    vtmpnom     varchar,
    vtmppreu    numeric(12,2),      -- unit price with VAT
    vtmpdescu   numeric(12,2),      -- unit discount with VAT
    vtmptotal   numeric(12,2),      -- line total with VAT
    vtmpdias    integer,            -- working days to deliver
    vtmpprem    numeric(12,2),      -- lowest price with VAT
    vtmppren    numeric(12,2),      -- normal price with VAT
    vtmppret    numeric(12,2),      -- price after discount with VAT
    vtmpsub     numeric(12,2),      -- line total without VAT
    vtmpdest    numeric(12,2),      -- discount without VAT
    vtmplado    varchar,            -- DERECHO / IZQUIERDO / SI / -
    vtmstok     varchar,
    vtmmarka    varchar,
    vtmpidpro   integer,
    vtmplocal   varchar
);
CREATE TABLE dbo.tbdsOrdDetalle (
    odtid         serial,
    odtdetord     varchar(12),
    odtdetcate    varchar,
    odtdetcode    varchar,
    odtdetnom     varchar,
    odtdetcanti   numeric(10,0),
    odtdetpret    numeric(12,2),
    odtdettotal   numeric(12,2),
    odtdetdescrip varchar,
    odtdetpren    numeric(12,2),
    odtdetdescu   numeric(12,2),
    odtdetlado    character(10),      -- char(10): 001 matches the note row with 'OBSERVA   '
    odtprover     varchar             -- lens supplier, ANULADO once the order is annulled
);
-- Print copy of an order's items (sp_llenarprint fills, sp_printtempo empties).
CREATE TABLE dbo.tbdsVtaTempi (
    odtdetord     varchar(12),
    odtdetusr     varchar(15),
    odtdetcate    varchar,
    odtdetcode    varchar,
    odtdetnom     varchar,
    odtdetcanti   numeric(10,0),
    odtdetpren    numeric(12,2),
    odtdetdescu   numeric(12,2),
    odtdetpret    numeric(12,2),
    odtdettotal   numeric(12,2),
    odtdetdescrip varchar,
    odtdetlado    varchar
);
CREATE TABLE dbo.tbdsOrdMedidas (
    odtmednum varchar(12), odtmedtipo varchar,
    odtmedrxfodesf varchar, odtmedrxfodcyl varchar, odtmedrxfodesfc varchar, odtmedrxfodcylc varchar, odtmedrxfodinv varchar,
    odtmedrxfoiesf varchar, odtmedrxfoicyl varchar, odtmedrxfoiesfc varchar, odtmedrxfoicylc varchar, odtmedrxfoiinv varchar,
    odtmedrxfodeje varchar, odtmedrxfodav varchar, odtmedrxfodavc varchar, odtmedrxfodvalp varchar, odtmedrxfodejep varchar,
    odtmedrxfodbasep varchar, odtmedrxfoieje varchar, odtmedrxfoiav varchar, odtmedrxfoiavc varchar, odtmedrxfoivalp varchar,
    odtmedrxfoiejep varchar, odtmedrxfoibasep varchar, odtmedrxfdp varchar, odtmedrxfalt varchar, odtmedrxfadd varchar,
    odtmednasleder varchar, odtmednasceder varchar, odtmedaltmder varchar, odtmedaltcder varchar,
    odtmednasleizq varchar, odtmednasceizq varchar, odtmedaltmizq varchar, odtmedaltcizq varchar,
    odtmedinterle varchar, odtmedinterce varchar, odtmedpuente varchar, odtmedhbox varchar, odtmedvbox varchar, odtmeddiam varchar,
    odtmedpano varchar, odtmedpanto varchar, odtmedvertice varchar, odtmedespejo varchar,
    odtmedlcodma2 varchar, odtmedlcodmb2 varchar, odtmedlcodmc2 varchar, odtmedlcodmd2 varchar,
    odtmedlcodme2 varchar, odtmedlcodmf2 varchar, odtmedlcodmg2 varchar, odtmedlcodmh2 varchar,
    odtmedlcoima2 varchar, odtmedlcoimb2 varchar, odtmedlcoimc2 varchar, odtmedlcoimd2 varchar,
    odtmedlcoime2 varchar, odtmedlcoimf2 varchar, odtmedlcoimg2 varchar, odtmedlcoimh2 varchar,
    odtmedrxfestado varchar
);
-- Payment lines: written with tdetpgdocu '-' while the order is built, then given the document number (sp_updpaydetodt).
CREATE TABLE dbo.tbdsOrdDetPag (
    tdetpgid       serial,
    tdetacrom      varchar(3),        -- ODT / CMP / VDT / CRT / EXA
    tdetpgtipo     varchar(12),       -- patient code while pending, the document number afterwards
    tdetpgdocu     varchar(12) NOT NULL DEFAULT '-',
    tdetpgusr      varchar(15),
    tdetpgfecha    date,
    tdetpgformpag  varchar,           -- EFECTIVO / CHEQUES / TAR. CREDITO / TAR. DEBITO / TRANSFERENCIA
    tdetpgmedpag   varchar,
    tdetpgbancocta varchar,
    tdetpgnumche   varchar,
    tdetpglote     varchar,
    tdetpgrefer    varchar,
    tdetpgtippg    varchar,
    tdetpgplazo    varchar,
    tdetpgvalor    numeric(12,2)
);
-- Income per document and payment form (cash closing sums these).
CREATE TABLE dbo.tbdsOrdPagoGen (
    pgodtacrom varchar(3), pgodtusr varchar(15), pgodtnum varchar(12), pgodtfec date, pgforpag varchar, pgtotal numeric(12,2)
);
CREATE TABLE dbo.tbdsCmpCaja (
    cmpnum    varchar(12),       -- "CMP:nnnnn"
    cmptip    varchar,           -- Compr. Caja / ANULADO
    cmpusr    varchar(15),
    cmpfec    date,
    cmphora   varchar,
    cmpodt    varchar(12),
    cmpcodcli varchar(10),
    cmpcedcli varchar(13),
    cmpsaldo  numeric(12,2),
    cmpabo    numeric(12,2),
    cmptotal  numeric(12,2)
);
CREATE TABLE dbo.tbdsOrdRetirosC (retord varchar(12), retfecp date, retesta varchar);   -- credit orders to collect
CREATE TABLE dbo.tbdsOrdListado (       -- SELECT * read by position in SrptListaOdt
    lstpacy varchar, lstciu varchar, lsttela varchar, lsttelc varchar, lstord varchar(12), lstfeord date,
    lstvtot numeric(12,2), lstvabo numeric(12,2), lstvsal numeric(12,2), lstfecx date, lstesta varchar
);
CREATE TABLE dbo.tbdsOrdLenAnulados (lterodt varchar(12), ltertipo varchar, lterestado varchar, lteresfd varchar, ltercyld varchar,
    lterejed varchar, lteresfi varchar, ltercyli varchar, lterejei varchar);
CREATE TABLE dbo.tbdsTraspasos (trsodt varchar(12), trscmp varchar(12), trsvalor numeric(12,2));   -- scratch, emptied by FrmOrdenAnular
CREATE TABLE dbo.tbdsGarantias (grtpacy varchar(10), grtodt varchar(12), grtobs varchar, grtfecha date NOT NULL DEFAULT current_date);
CREATE TABLE dbo.tbdsSolicitud (        -- lens requests to suppliers, one row per eye
    sltfecord date, sltnumord varchar(12), sltusr varchar(15), sltubica varchar, sltesta varchar, sltprove varchar, sltrepre varchar,
    slthora varchar, sltfecsoli varchar, sltordelen varchar, sltfactu varchar, sltfecfac varchar, sltnesf varchar, sltncyl varchar,
    sltneje varchar, sltncosto numeric(12,2), sltnlente varchar, sltntipo varchar, sltobs varchar
);
CREATE TABLE dbo.tbdsSoliCambios (chgodt varchar(12), chglado varchar, chgesf varchar, chgcyl varchar, chgeje varchar, chglente varchar);

-- ---------------------------------------------------------------- invoices, credit notes, e-invoicing
CREATE TABLE dbo.tbdsFactura (
    facnum    varchar,          -- "001-001-123"
    facnumsec integer,
    facfecha  date,
    faccode   varchar(10),
    facorden  varchar(12),
    facnom    varchar, facced varchar(13), facdir varchar, facfono varchar, facmail varchar,
    facpago   varchar,
    facusr    varchar(15),
    facsegu   varchar,
    facnomu   varchar, faccedu varchar(13), facdiru varchar, facfonou varchar, facmailu varchar
);
-- Invoice numbers set by hand (sp_numerfactu), with date and user.
CREATE TABLE dbo.tbdsNumFactu (numero integer, facfecha date, facusr varchar(15));
CREATE TABLE dbo.tbdsNotaCredito (
    ncrnum varchar, ncrnumsec integer, ncrfecha date, ncrcode varchar(10), ncrorden varchar(12), ncrnom varchar, ncrced varchar(13),
    ncrdir varchar, ncrfono varchar, ncrmail varchar, ncrusr varchar(15)
);
CREATE TABLE dbo.tbdsElectroDocs (docCode varchar(12), docfecha timestamp(0), docFile varchar(49), docPdf bytea, docxml bytea);
-- Working tables of the e-invoicing library (stubs/FacturacionElectronica reads them), keyed by the user's empcoel.
CREATE TABLE dbo.ComprobanteVenta (
    comprobantevid varchar, clienteid varchar, comprobantevfecha timestamp(0), comprobantevtipo varchar, comprobantevnumero varchar,
    comprobantevformapago varchar, comprobantevremision varchar, comprobantevestado varchar,
    comprobantevsubtotal0 numeric(12,2), comprobantevsubtotal12 numeric(12,2), comprobantevdescuento numeric(12,2),
    comprobantevsubtotal numeric(12,2), comprobantevivatotal numeric(12,2), usuarioid varchar, comprobantevtotal numeric(12,2),
    docsri varchar(49)
);
CREATE TABLE dbo.ComprobanteNotaCredito (
    comprobantevidnc varchar, clienteidnc varchar, comprobantevfechanc timestamp(0), comprobantevtiponc varchar,
    comprobantevnumeronc varchar, comprobantevnumdocmodinc varchar, comprobantevfechamodinc varchar, comprobantevestadonc varchar,
    comprobantevsubtotal0nc numeric(12,2), comprobantevsubtotal12nc numeric(12,2), comprobantevdescuentonc numeric(12,2),
    comprobantevsubtotalnc numeric(12,2), comprobantevivatotalnc numeric(12,2), comprobantevtotalnc numeric(12,2), docsrinc varchar(49)
);
CREATE TABLE dbo.Producto (
    productoid varchar, productocomprobante varchar, productocod varchar, productodescripcion varchar, productoestado varchar,
    productovalor numeric(12,4), productocantidad numeric(12,2), productoiva varchar, productofabricacion varchar
);
CREATE TABLE dbo.DetalleVenta (
    productoid varchar, comprobantevid varchar, detallevcantidad numeric(12,2), detallevvalor numeric(12,4), detallevestado varchar,
    detallevdescuento numeric(12,2), detallevtotal numeric(12,2), detallevdescuentoporc numeric(12,2)
);

-- ---------------------------------------------------------------- expenses, suppliers, cash closing
CREATE TABLE dbo.tbdsGastos (           -- SELECT * shown in FrmCierrePrin/SrptCierre
    gstdoc varchar, gstusr varchar(15), gstfecha date, gstlocal varchar, gstruc varchar(13), gsttipo varchar, gstdescrip varchar,
    gstcanti numeric(10,2), gstsub numeric(12,2), gstiva numeric(12,2), gsttotal numeric(12,2), gstsecuency integer
);
CREATE TABLE dbo.tbdsProvee (           -- SELECT * in SrptProveedor
    prvruc varchar(13), prvcod varchar, prvtip varchar, prvemp varchar, prvrep varchar, prvali varchar, prvdir varchar, prvmail varchar,
    prvcasi varchar, prvpais varchar, prvrgs varchar, prvprov varchar, prvciu varchar, prvfonoa varchar, prvfonob varchar, prvfonoc varchar,
    prvfonop varchar, prvobs varchar, prvsecu varchar
);
CREATE TABLE dbo.tbdsCmpFac (           -- supplier invoices
    cmpcod varchar, cmpruc varchar(13), cmpcfac varchar, cmpnfac varchar, cmpnum varchar, cmpsri varchar, cmpfem date, cmphor varchar,
    cmpfev date, cmpest varchar, cmppar varchar, cmpsub numeric(12,2), cmpdesc numeric(12,2), cmpbase numeric(12,2), cmpiva numeric(12,2),
    cmptot numeric(12,2), cmpret numeric(12,2), cmpdev numeric(12,2), cmpabo numeric(12,2), cmpsld numeric(12,2)
);
-- Inserted positionally: VALUES (@codpro, @factura, @fecha, @provi, @abono, @saldo).
CREATE TABLE dbo.tbdsCmpPagos (dpgcode varchar, dpgfactu varchar, dpgfec date, dpgprovi varchar, dpgvalor numeric(12,2), dpgsaldo numeric(12,2));
CREATE TABLE dbo.tbdsCmpPagosDeta (pgpprovi varchar, pgptipo varchar, pgpbco varchar, pgpdoc varchar, pgpfec date, pgpval numeric(12,2));
CREATE TABLE dbo.tbdsCierrePrin (
    cienum integer, ciefec date, ciehora varchar,
    cieodtini integer, cieodtfin integer, ciecmpini integer, ciecmpfin integer,
    cievdtini integer, cievdtfin integer, ciecrtini integer, ciecrtfin integer,
    cieloted varchar, cievloted numeric(12,2), cielotem varchar, cievlotem numeric(12,2), cietlote numeric(12,2),
    cieingre numeric(12,2), cieegre numeric(12,2), cieusr varchar(15),
    ciedep varchar, ciedepfec varchar, ciedepval numeric(12,2), ciedepobs varchar,
    cieloted2 varchar, cievloted2 numeric(12,2)   -- second card batch (FrmCierrePrin TxtLote2/Txtvlote2)
);
CREATE TABLE dbo.tbdsCierrePerso (
    ciepnum integer, ciepusr varchar(15), ciepodt numeric(12,2), ciepcmp numeric(12,2), ciepvdt numeric(12,2), ciepcrt numeric(12,2),
    ciepgst numeric(12,2), ciepadel numeric(12,2), ciepfalta numeric(12,2), ciepsobra numeric(12,2), ciepobs varchar
);
CREATE TABLE dbo.tbdsCierreConcil (
    ciecnum integer, ciecusr varchar(15), ciecefe numeric(12,2), ciecche numeric(12,2), ciectar numeric(12,2), ciectra numeric(12,2),
    cieclote varchar, cieclotem varchar
);
