-- 001_ZenvezaLook stored procedures as PL/pgSQL functions (schema dbo), called by the SQL Server stand-in as
-- select * from dbo.sp_x(a => $1, ...): parameter names are the T-SQL names without '@' in lower case, every parameter has
-- DEFAULT NULL, OUTPUT parameters are INOUT. Each body follows from the procedure's name, its parameters and what the calling
-- form reads afterwards (the caller is named above each function). Values only ever travel as parameters.

SET search_path = dbo, public;
SET client_min_messages = warning;

-- ---------------------------------------------------------------- helpers
-- SQL Server turns '' into 0 when an int parameter receives text; the forms rely on that for ids read from empty boxes.
CREATE FUNCTION dbo.fn_int(v varchar) RETURNS integer LANGUAGE plpgsql IMMUTABLE AS $$
BEGIN
    IF v IS NULL OR btrim(v) IN ('', '-') THEN RETURN 0; END IF;
    RETURN round(replace(btrim(v), ',', '.')::numeric)::integer;
END $$;

-- Numeric value of an Rx or range text ("+2.25", "-0.75", "2", "-" / "" = NULL).
CREATE FUNCTION dbo.fn_num(v varchar) RETURNS numeric LANGUAGE plpgsql IMMUTABLE AS $$
BEGIN
    IF v IS NULL OR btrim(v) !~ '^[+-]?[0-9]*[.,]?[0-9]+$' THEN RETURN NULL; END IF;
    RETURN replace(btrim(v), ',', '.')::numeric;
END $$;

-- VAT factor from the settings row (xviva 12 -> 1.12).
CREATE FUNCTION dbo.fn_factoriva() RETURNS numeric LANGUAGE sql STABLE AS $$
    SELECT 1 + coalesce((SELECT xviva FROM dbo.tbdsCadenas LIMIT 1), 0) / 100.0
$$;

-- ---------------------------------------------------------------- login and users (MdiInicio, mdlFunciones.Keyuser)
-- MdiInicio: photo name (Fotos\<name>.jpg), full name and gender of a user code; NULLs when the code is unknown.
CREATE FUNCTION dbo.sp_imagen(codechief varchar DEFAULT NULL, INOUT codeimag varchar DEFAULT NULL,
                              INOUT codenomis varchar DEFAULT NULL, INOUT codegene varchar DEFAULT NULL)
LANGUAGE plpgsql AS $$
BEGIN
    codeimag := NULL; codenomis := NULL; codegene := NULL;
    SELECT e.trbced, btrim(e.trbnom) || ' ' || btrim(e.trbapel), e.trbgen
      INTO codeimag, codenomis, codegene
      FROM dbo.tbdsEmpleados e
     WHERE e.trbusr = codechief
     LIMIT 1;
END $$;

-- Keyuser: the user code whose stored key (Encriptar form) is chief; NULL when none.
CREATE FUNCTION dbo.sp_cardinalys(chief varchar DEFAULT NULL, INOUT caplog varchar DEFAULT NULL)
LANGUAGE plpgsql AS $$
BEGIN
    caplog := NULL;
    SELECT u.usremp INTO caplog FROM dbo.tbdsUsuarios u WHERE u.usrswt = chief LIMIT 1;
END $$;

-- ---------------------------------------------------------------- staff (FrmEmpleados, FrmFirmasySellos)
CREATE FUNCTION dbo.sp_employes(trbapel varchar DEFAULT NULL, trbnom varchar DEFAULT NULL, trbced varchar DEFAULT NULL,
    trbusr varchar DEFAULT NULL, trbalis varchar DEFAULT NULL, trbfecna date DEFAULT NULL, trbcivil varchar DEFAULT NULL,
    trbgen varchar DEFAULT NULL, trbdom varchar DEFAULT NULL, trbciu varchar DEFAULT NULL, trbmail varchar DEFAULT NULL,
    trbconyu varchar DEFAULT NULL, trbfonoa varchar DEFAULT NULL, trbfonob varchar DEFAULT NULL, trbfoto varchar DEFAULT NULL,
    trbemer varchar DEFAULT NULL, trbpare varchar DEFAULT NULL, trbfonoea varchar DEFAULT NULL, trbfonoeb varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsEmpleados AS t (trbapel, trbnom, trbced, trbusr, trbalis, trbfecna, trbcivil, trbgen, trbdom, trbciu, trbmail,
                                        trbconyu, trbfonoa, trbfonob, trbfoto, trbemer, trbpare, trbfonoea, trbfonoeb)
    VALUES (trbapel, trbnom, trbced, trbusr, coalesce(trbalis, '-'), trbfecna, trbcivil, trbgen, trbdom, trbciu, trbmail,
            trbconyu, trbfonoa, trbfonob, trbfoto, trbemer, trbpare, trbfonoea, trbfonoeb)
    ON CONFLICT ON CONSTRAINT tbdsempleados_pkey DO UPDATE SET trbapel = EXCLUDED.trbapel, trbnom = EXCLUDED.trbnom, trbusr = EXCLUDED.trbusr,
        trbalis = EXCLUDED.trbalis, trbfecna = EXCLUDED.trbfecna, trbcivil = EXCLUDED.trbcivil, trbgen = EXCLUDED.trbgen,
        trbdom = EXCLUDED.trbdom, trbciu = EXCLUDED.trbciu, trbmail = EXCLUDED.trbmail, trbconyu = EXCLUDED.trbconyu,
        trbfonoa = EXCLUDED.trbfonoa, trbfonob = EXCLUDED.trbfonob, trbfoto = EXCLUDED.trbfoto;
END $$;

CREATE FUNCTION dbo.sp_employchild(hjecedu varchar DEFAULT NULL, hjenombres varchar DEFAULT NULL, hjefechas date DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsEmpleHijos (hjecedu, hjenombres, hjefechas) VALUES (hjecedu, hjenombres, hjefechas);
END $$;

-- Contract row, login row (key in Encriptar form) and the next e-invoice working id (xfelec, read by FrmEmpleados).
CREATE FUNCTION dbo.sp_employprise(empced varchar DEFAULT NULL, empcrg varchar DEFAULT NULL, empcoel integer DEFAULT NULL,
    empctt varchar DEFAULT NULL, empsue numeric DEFAULT NULL, empdcua varchar DEFAULT NULL, empdter varchar DEFAULT NULL,
    empfon varchar DEFAULT NULL, empcmp numeric DEFAULT NULL, emplog varchar DEFAULT NULL, empswt varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsEmpresa e WHERE e.empced = sp_employprise.empced;
    INSERT INTO dbo.tbdsEmpresa (empced, empcrg, empcoel, empctt, empsue, empdcua, empdter, empfon, empcmp, emplog)
    VALUES (empced, empcrg, empcoel, empctt, empsue, empdcua, empdter, empfon, empcmp, emplog);
    INSERT INTO dbo.tbdsUsuarios AS u (usremp, usrswt, usraut) VALUES (emplog, empswt, 0)
    ON CONFLICT (usremp) DO UPDATE SET usrswt = EXCLUDED.usrswt, usraut = 0;
    UPDATE dbo.tbdsCadenas SET xfelec = greatest(xfelec, coalesce(empcoel, 0) + 1);
END $$;

CREATE FUNCTION dbo.sp_firsel(rfsusr varchar DEFAULT NULL, rfsnomi varchar DEFAULT NULL, rfstitu varchar DEFAULT NULL,
    rfssigna bytea DEFAULT NULL, rfsprint bytea DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsSignaPrint (rfsUsr, rfsNomi, rfsTitu, rfsSigna, rfsPrint) VALUES (rfsusr, rfsnomi, rfstitu, rfssigna, rfsprint);
END $$;

-- ---------------------------------------------------------------- staff purchases, advances, payroll
CREATE FUNCTION dbo.sp_buyemploy(buyemp varchar DEFAULT NULL, buycode varchar DEFAULT NULL, buyfecha date DEFAULT NULL,
    buylocal varchar DEFAULT NULL, buyfactu varchar DEFAULT NULL, buytipo varchar DEFAULT NULL, buyvalor numeric DEFAULT NULL,
    buypago varchar DEFAULT NULL, buycuotas varchar DEFAULT NULL, buynumcuota integer DEFAULT NULL, buyvalpag numeric DEFAULT NULL,
    buyfechapago varchar DEFAULT NULL, buyobserva varchar DEFAULT NULL, buydescontar varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsComprasPerso (buyemp, buycode, buyfecha, buylocal, buyfactu, buytipo, buyvalor, buypago, buycuotas, buynumcuota,
                                      buyvalpag, buyfechapago, buysaldo, buyestado, buyobserva, buydescontar)
    VALUES (buyemp, buycode, buyfecha, buylocal, buyfactu, buytipo, buyvalor, buypago, buycuotas, coalesce(buynumcuota, 0),
            buyvalpag, buyfechapago, buyvalor, 'PENDIENTE', buyobserva, buydescontar);
END $$;

-- One instalment paid: instalment count, balance and state of that purchase (user, shop, invoice).
CREATE FUNCTION dbo.sp_buyupdate(usuario varchar DEFAULT NULL, empresa varchar DEFAULT NULL, factura varchar DEFAULT NULL,
    valcuota numeric DEFAULT NULL, newcuota integer DEFAULT NULL, newsaldo numeric DEFAULT NULL, newestado varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsComprasPerso c
       SET buynumcuota = newcuota, buysaldo = newsaldo, buyestado = newestado, buyvalpag = coalesce(valcuota, c.buyvalpag)
     WHERE c.buycode = usuario AND c.buylocal = empresa AND c.buyfactu = factura AND c.buyestado = 'PENDIENTE';
END $$;

-- FrmAdelantos: pending purchases whose first payment month is the current month are marked to be discounted (buydescontar).
CREATE FUNCTION dbo.sp_buyupddesto(mesactual integer DEFAULT NULL, usr varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
DECLARE
    meses varchar[] := ARRAY['ENERO','FEBRERO','MARZO','ABRIL','MAYO','JUNIO','JULIO','AGOSTO','SEPTIEMBRE','OCTUBRE','NOVIEMBRE','DICIEMBRE'];
BEGIN
    IF mesactual IS NULL OR mesactual NOT BETWEEN 1 AND 12 THEN RETURN; END IF;
    UPDATE dbo.tbdsComprasPerso c SET buydescontar = 'SI'
     WHERE c.buyestado = 'PENDIENTE' AND c.buydescontar <> 'SI' AND upper(btrim(c.buyfechapago)) = meses[mesactual]
       AND (usr IS NULL OR c.buycode = usr);
END $$;

CREATE FUNCTION dbo.sp_adelupdate(usuario varchar DEFAULT NULL, fecha date DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsAdelFalta a SET adlest = 'COBRADO'
     WHERE a.adlusr = usuario AND a.adlfecha = fecha AND a.adlest = 'PENDIENTE';
END $$;

CREATE FUNCTION dbo.sp_adelfalta(adlfecha date DEFAULT NULL, adltipo varchar DEFAULT NULL, adlusr varchar DEFAULT NULL,
    adldetal varchar DEFAULT NULL, adltotal numeric DEFAULT NULL, adlcta varchar DEFAULT NULL, adlvalpar numeric DEFAULT NULL,
    adest varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsAdelFalta (adlfecha, adltipo, adlusr, adldetal, adltotal, adlcta, adlvalpar, adlest)
    VALUES (coalesce(adlfecha, current_date), adltipo, adlusr, adldetal, adltotal, adlcta, adlvalpar, coalesce(adest, 'PENDIENTE'));
END $$;

-- FrmCierrePrin: a cash shortage becomes a pending FALTANTE of that user.
CREATE FUNCTION dbo.sp_regfalta(usuario varchar DEFAULT NULL, fecha date DEFAULT NULL, faltante numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsAdelFalta (adlfecha, adltipo, adlusr, adldetal, adltotal, adlcta, adlvalpar, adlest)
    VALUES (coalesce(fecha, current_date), 'FALTANTE', usuario, 'FALTANTE EN CIERRE DE CAJA', faltante, '1', faltante, 'PENDIENTE');
END $$;

CREATE FUNCTION dbo.sp_roles(rolusr varchar DEFAULT NULL, rolmes varchar DEFAULT NULL, rolanio integer DEFAULT NULL,
    rolsbasi numeric DEFAULT NULL, roldcua numeric DEFAULT NULL, roldter numeric DEFAULT NULL, rolfon numeric DEFAULT NULL,
    roloin numeric DEFAULT NULL, rolies numeric DEFAULT NULL, rolpres numeric DEFAULT NULL, rolcomp numeric DEFAULT NULL,
    roladel numeric DEFAULT NULL, roloeg numeric DEFAULT NULL, rolin numeric DEFAULT NULL, roleg numeric DEFAULT NULL,
    roltot numeric DEFAULT NULL, usr varchar DEFAULT NULL, desde date DEFAULT NULL, hasta date DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsRoles (rolusr, rolmes, rolanio, rolsbasi, roldcua, roldter, rolfon, roloin, rolies, rolpres, rolcomp, roladel,
                               roloeg, rolin, roleg, roltot)
    VALUES (rolusr, rolmes, rolanio, rolsbasi, roldcua, roldter, rolfon, roloin, rolies, rolpres, rolcomp, roladel,
            roloeg, rolin, roleg, roltot);
END $$;

-- ---------------------------------------------------------------- patients, queue, agreements
CREATE FUNCTION dbo.sp_patients(pctid varchar DEFAULT NULL, pctcod varchar DEFAULT NULL, pctced varchar DEFAULT NULL,
    pctapel varchar DEFAULT NULL, pctnom varchar DEFAULT NULL, pctalia varchar DEFAULT NULL, pctfena date DEFAULT NULL,
    pctciv varchar DEFAULT NULL, pctgen varchar DEFAULT NULL, pctmail varchar DEFAULT NULL, pctdis varchar DEFAULT NULL,
    pctciu varchar DEFAULT NULL, pctprov varchar DEFAULT NULL, pctreg varchar DEFAULT NULL, pctocp varchar DEFAULT NULL,
    pctprf varchar DEFAULT NULL, pctdir varchar DEFAULT NULL, pcttela varchar DEFAULT NULL, pcttelc varchar DEFAULT NULL,
    pctvinc varchar DEFAULT NULL, pctemp varchar DEFAULT NULL, pctregpac timestamp DEFAULT NULL, pctestate varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsPacientes AS p (pctid, pctcod, pctced, pctapel, pctnom, pctalia, pctfena, pctciv, pctgen, pctmail, pctdis,
                                       pctciu, pctprov, pctreg, pctocp, pctprf, pctdir, pcttela, pcttelc, pctvinc, pctemp, pctregpac, pctestate)
    VALUES (pctid, pctcod, pctced, pctapel, pctnom, pctalia, pctfena, pctciv, pctgen, pctmail, pctdis,
            pctciu, pctprov, pctreg, pctocp, pctprf, pctdir, pcttela, pcttelc, pctvinc, pctemp, coalesce(pctregpac, now()), pctestate)
    ON CONFLICT ON CONSTRAINT tbdspacientes_pkey DO UPDATE SET pctced = EXCLUDED.pctced, pctapel = EXCLUDED.pctapel, pctnom = EXCLUDED.pctnom,
        pctalia = EXCLUDED.pctalia, pctfena = EXCLUDED.pctfena, pctciv = EXCLUDED.pctciv, pctgen = EXCLUDED.pctgen,
        pctmail = EXCLUDED.pctmail, pctdis = EXCLUDED.pctdis, pctciu = EXCLUDED.pctciu, pctprov = EXCLUDED.pctprov,
        pctreg = EXCLUDED.pctreg, pctocp = EXCLUDED.pctocp, pctprf = EXCLUDED.pctprf, pctdir = EXCLUDED.pctdir,
        pcttela = EXCLUDED.pcttela, pcttelc = EXCLUDED.pcttelc, pctvinc = EXCLUDED.pctvinc, pctemp = EXCLUDED.pctemp,
        pctestate = EXCLUDED.pctestate;
END $$;

CREATE FUNCTION dbo.sp_updatepaci(pctcod varchar DEFAULT NULL, pctced varchar DEFAULT NULL, pctfena date DEFAULT NULL,
    pctapel varchar DEFAULT NULL, pctnom varchar DEFAULT NULL, pctalia varchar DEFAULT NULL, pctciv varchar DEFAULT NULL,
    pctgen varchar DEFAULT NULL, pctmail varchar DEFAULT NULL, pctdis varchar DEFAULT NULL, pctciu varchar DEFAULT NULL,
    pctprov varchar DEFAULT NULL, pctreg varchar DEFAULT NULL, pctocp varchar DEFAULT NULL, pctprf varchar DEFAULT NULL,
    pctdir varchar DEFAULT NULL, pcttela varchar DEFAULT NULL, pcttelc varchar DEFAULT NULL, pctemp varchar DEFAULT NULL,
    codpaciente varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsPacientes p
       SET pctced = coalesce(sp_updatepaci.pctced, p.pctced), pctfena = coalesce(sp_updatepaci.pctfena, p.pctfena),
           pctapel = coalesce(sp_updatepaci.pctapel, p.pctapel), pctnom = coalesce(sp_updatepaci.pctnom, p.pctnom),
           pctalia = coalesce(sp_updatepaci.pctalia, p.pctalia), pctciv = coalesce(sp_updatepaci.pctciv, p.pctciv),
           pctgen = coalesce(sp_updatepaci.pctgen, p.pctgen), pctmail = coalesce(sp_updatepaci.pctmail, p.pctmail),
           pctdis = coalesce(sp_updatepaci.pctdis, p.pctdis), pctciu = coalesce(sp_updatepaci.pctciu, p.pctciu),
           pctprov = coalesce(sp_updatepaci.pctprov, p.pctprov), pctreg = coalesce(sp_updatepaci.pctreg, p.pctreg),
           pctocp = coalesce(sp_updatepaci.pctocp, p.pctocp), pctprf = coalesce(sp_updatepaci.pctprf, p.pctprf),
           pctdir = coalesce(sp_updatepaci.pctdir, p.pctdir), pcttela = coalesce(sp_updatepaci.pcttela, p.pcttela),
           pcttelc = coalesce(sp_updatepaci.pcttelc, p.pcttelc), pctemp = coalesce(sp_updatepaci.pctemp, p.pctemp)
     WHERE p.pctcod = coalesce(sp_updatepaci.pctcod, sp_updatepaci.codpaciente);
END $$;

-- Occupations (OCP) and professions (PRF) lists.
CREATE FUNCTION dbo.sp_anexos(codesg varchar DEFAULT NULL, nomanex varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    IF NOT EXISTS (SELECT 1 FROM dbo.tbdsAnexos a WHERE a.optsg = codesg AND a.optnom = nomanex) THEN
        INSERT INTO dbo.tbdsAnexos (optsg, optnom) VALUES (codesg, nomanex);
    END IF;
END $$;

-- Queue: a registered patient gets the next turn of the day, state EN TURNO (FrmTurnos lists them).
CREATE FUNCTION dbo.sp_turnos(codepaci varchar DEFAULT NULL, paciente varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsTurnos (trnnum, trncode, trnnombre, trnestado, trnfecha)
    SELECT coalesce(max(t.trnnum), 0) + 1, codepaci, paciente, 'EN TURNO', current_date
      FROM dbo.tbdsTurnos t WHERE t.trnfecha = current_date;
END $$;

-- A turn taken moves on: EN TURNO (FrmTurnos, exam) -> EN ESPERA (FrmAtencion) -> oATENDIDO.
CREATE FUNCTION dbo.sp_eliturno(eliturno integer DEFAULT NULL, usuario varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsTurnos t
       SET trnestado = CASE t.trnestado WHEN 'EN TURNO' THEN 'EN ESPERA' ELSE 'oATENDIDO' END
     WHERE t.trnnum = eliturno AND t.trnfecha = current_date AND t.trnestado IN ('EN TURNO', 'EN ESPERA');
END $$;

-- At every login: turns of earlier days are dropped.
CREATE FUNCTION dbo.sp_turndele() RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsTurnos t WHERE t.trnfecha < current_date;
END $$;

CREATE FUNCTION dbo.sp_empcon(ecvruc varchar DEFAULT NULL, ecvcod varchar DEFAULT NULL, ecvemp varchar DEFAULT NULL,
    ecvconta varchar DEFAULT NULL, ecvdir varchar DEFAULT NULL, ecvtlfa varchar DEFAULT NULL, ecvtlfc varchar DEFAULT NULL,
    ecvciu varchar DEFAULT NULL, ecvpro varchar DEFAULT NULL, ecvreg varchar DEFAULT NULL, ecvmail varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsEmpCon (ecvruc, ecvcod, ecvemp, ecvconta, ecvdir, ecvtlfa, ecvtlfc, ecvciu, ecvpro, ecvreg, ecvmail)
    VALUES (ecvruc, ecvcod, ecvemp, ecvconta, ecvdir, ecvtlfa, ecvtlfc, ecvciu, ecvpro, ecvreg, ecvmail);
END $$;

-- The agreed discount percent per product group of an agreement company (FrmOrdenTrabajo.10 reads ecpprc by ecppro).
CREATE FUNCTION dbo.sp_empconbenef(ecbemp varchar DEFAULT NULL, ecbexv numeric DEFAULT NULL, ecbarl numeric DEFAULT NULL,
    ecbarm numeric DEFAULT NULL, ecblen numeric DEFAULT NULL, ecblcon numeric DEFAULT NULL, ecbgaf numeric DEFAULT NULL,
    ecbtera numeric DEFAULT NULL, ecbrepu numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsEmpConProd p WHERE p.ecpemp = ecbemp;
    INSERT INTO dbo.tbdsEmpConProd (ecpemp, ecppro, ecpprc)
    VALUES (ecbemp, 'EXAMEN', coalesce(ecbexv, 0)), (ecbemp, 'ARMALEN', coalesce(ecbarl, 0)), (ecbemp, 'ARMAZONES', coalesce(ecbarm, 0)),
           (ecbemp, 'LENTES', coalesce(ecblen, 0)), (ecbemp, 'LCONTA', coalesce(ecblcon, 0)), (ecbemp, 'GAFAS', coalesce(ecbgaf, 0)),
           (ecbemp, 'TERAPIAS', coalesce(ecbtera, 0)), (ecbemp, 'REPUESTOS', coalesce(ecbrepu, 0));
END $$;

CREATE FUNCTION dbo.sp_empconnom(nmccod varchar DEFAULT NULL, nmcced varchar DEFAULT NULL, nmcapel varchar DEFAULT NULL,
    nmcnom varchar DEFAULT NULL, nmcval numeric DEFAULT NULL, nmcest varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsEmpConNom (nmccod, nmcced, nmcapel, nmcnom, nmcval, nmcest)
    VALUES (nmccod, nmcced, nmcapel, nmcnom, coalesce(nmcval, 0), coalesce(nmcest, 'ACTIVO'));
END $$;

-- ---------------------------------------------------------------- exams (FrmExamen.8, FrmOrdenTrabajo.12)
CREATE FUNCTION dbo.sp_exageneral(exacodpaci varchar DEFAULT NULL, exanumisto varchar DEFAULT NULL, exausr varchar DEFAULT NULL,
    exafechisto timestamp DEFAULT NULL, exaedad varchar DEFAULT NULL, exampc varchar DEFAULT NULL, exaante varchar DEFAULT NULL,
    exasinto varchar DEFAULT NULL, exasignos varchar DEFAULT NULL, exadiagod varchar DEFAULT NULL, exadiagoi varchar DEFAULT NULL,
    exacieod varchar DEFAULT NULL, exacieoi varchar DEFAULT NULL, exatrata varchar DEFAULT NULL, exaexam varchar DEFAULT NULL,
    exaviscro varchar DEFAULT NULL, examoti varchar DEFAULT NULL, exatest varchar DEFAULT NULL, exappc varchar DEFAULT NULL,
    exaoftal varchar DEFAULT NULL, exaobs varchar DEFAULT NULL, exalenod varchar DEFAULT NULL, exalenoi varchar DEFAULT NULL,
    exalenodl varchar DEFAULT NULL, exalenoil varchar DEFAULT NULL, exatpvis varchar DEFAULT NULL, exaimg varchar DEFAULT NULL,
    exafeant date DEFAULT NULL, exatime varchar DEFAULT NULL, exafecha date DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaGeneral (exacodpaci, exanumisto, exausr, exafechisto, exaedad, exampc, exaante, exasinto, exasignos,
        exadiagod, exadiagoi, exacieod, exacieoi, exatrata, exaexam, exaviscro, examoti, exatest, exappc, exaoftal, exaobs,
        exalenod, exalenoi, exalenodl, exalenoil, exatpvis, exaimg, exafeant, exatime, exafecha)
    VALUES (exacodpaci, exanumisto, exausr, coalesce(exafechisto, now()), exaedad, exampc, exaante, exasinto, exasignos,
        exadiagod, exadiagoi, exacieod, exacieoi, exatrata, exaexam, exaviscro, examoti, exatest, exappc, exaoftal, exaobs,
        exalenod, exalenoi, exalenodl, exalenoil, exatpvis, exaimg, exafeant, exatime, exafecha);
END $$;

CREATE FUNCTION dbo.sp_exaagv(agvcodpaci varchar DEFAULT NULL, agvnumisto varchar DEFAULT NULL, agvod varchar DEFAULT NULL,
    agvoi varchar DEFAULT NULL, agvodc varchar DEFAULT NULL, agvoic varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaAgv (agvcodpaci, agvnumisto, agvod, agvoi, agvodc, agvoic) VALUES (agvcodpaci, agvnumisto, agvod, agvoi, agvodc, agvoic);
END $$;

CREATE FUNCTION dbo.sp_exaautoref(atrcodpaci varchar DEFAULT NULL, atrnumisto varchar DEFAULT NULL, atrodesf varchar DEFAULT NULL,
    atrodcyl varchar DEFAULT NULL, atrodeje varchar DEFAULT NULL, atroiesf varchar DEFAULT NULL, atroicyl varchar DEFAULT NULL,
    atroieje varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaAutoref (atrcodpaci, atrnumisto, atrodesf, atrodcyl, atrodeje, atroiesf, atroicyl, atroieje)
    VALUES (atrcodpaci, atrnumisto, atrodesf, atrodcyl, atrodeje, atroiesf, atroicyl, atroieje);
END $$;

CREATE FUNCTION dbo.sp_exarxfi(rxfcodpaci varchar DEFAULT NULL, rxfnumisto varchar DEFAULT NULL, rxfodesf varchar DEFAULT NULL,
    rxfodcyl varchar DEFAULT NULL, rxfodeje varchar DEFAULT NULL, rxfodav varchar DEFAULT NULL, rxfodavc varchar DEFAULT NULL,
    rxfoiesf varchar DEFAULT NULL, rxfoicyl varchar DEFAULT NULL, rxfoieje varchar DEFAULT NULL, rxfoiav varchar DEFAULT NULL,
    rxfoiavc varchar DEFAULT NULL, rxfaoav varchar DEFAULT NULL, rxfaoavc varchar DEFAULT NULL, rxfdp varchar DEFAULT NULL,
    rxfalt varchar DEFAULT NULL, rxfadd varchar DEFAULT NULL, rxfodvalp varchar DEFAULT NULL, rxfodejep varchar DEFAULT NULL,
    rxfodbasep varchar DEFAULT NULL, rxfoivalp varchar DEFAULT NULL, rxfoiejep varchar DEFAULT NULL, rxfoibasep varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaRxFi (rxfcodpaci, rxfnumisto, rxfodesf, rxfodcyl, rxfodeje, rxfodav, rxfodavc, rxfoiesf, rxfoicyl, rxfoieje,
        rxfoiav, rxfoiavc, rxfaoav, rxfaoavc, rxfdp, rxfalt, rxfadd, rxfodvalp, rxfodejep, rxfodbasep, rxfoivalp, rxfoiejep, rxfoibasep)
    VALUES (rxfcodpaci, rxfnumisto, rxfodesf, rxfodcyl, rxfodeje, rxfodav, rxfodavc, rxfoiesf, rxfoicyl, rxfoieje,
        rxfoiav, rxfoiavc, rxfaoav, rxfaoavc, rxfdp, rxfalt, rxfadd, rxfodvalp, rxfodejep, rxfodbasep, rxfoivalp, rxfoiejep, rxfoibasep);
END $$;

CREATE FUNCTION dbo.sp_exarxan(rxacodpaci varchar DEFAULT NULL, rxanumisto varchar DEFAULT NULL, rxaodesf varchar DEFAULT NULL,
    rxaodcyl varchar DEFAULT NULL, rxaodeje varchar DEFAULT NULL, rxaodav varchar DEFAULT NULL, rxaodavc varchar DEFAULT NULL,
    rxaoiesf varchar DEFAULT NULL, rxaoicyl varchar DEFAULT NULL, rxaoieje varchar DEFAULT NULL, rxaoiav varchar DEFAULT NULL,
    rxaoiavc varchar DEFAULT NULL, rxaaoav varchar DEFAULT NULL, rxaaoavc varchar DEFAULT NULL, rxadp varchar DEFAULT NULL,
    rxaalt varchar DEFAULT NULL, rxaadd varchar DEFAULT NULL, rxaobs varchar DEFAULT NULL, rxaodvalp varchar DEFAULT NULL,
    rxaodejep varchar DEFAULT NULL, rxaodbasep varchar DEFAULT NULL, rxaoivalp varchar DEFAULT NULL, rxaoiejep varchar DEFAULT NULL,
    rxaoibasep varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaRxAn (rxacodpaci, rxanumisto, rxaodesf, rxaodcyl, rxaodeje, rxaodav, rxaodavc, rxaoiesf, rxaoicyl, rxaoieje,
        rxaoiav, rxaoiavc, rxaaoav, rxaaoavc, rxadp, rxaalt, rxaadd, rxaobs, rxaodvalp, rxaodejep, rxaodbasep, rxaoivalp, rxaoiejep, rxaoibasep)
    VALUES (rxacodpaci, rxanumisto, rxaodesf, rxaodcyl, rxaodeje, rxaodav, rxaodavc, rxaoiesf, rxaoicyl, rxaoieje,
        rxaoiav, rxaoiavc, rxaaoav, rxaaoavc, rxadp, rxaalt, rxaadd, rxaobs, rxaodvalp, rxaodejep, rxaodbasep, rxaoivalp, rxaoiejep, rxaoibasep);
END $$;

CREATE FUNCTION dbo.sp_exarxto(rxtcodpaci varchar DEFAULT NULL, rxtnumisto varchar DEFAULT NULL, rxtodesf varchar DEFAULT NULL,
    rxtodcyl varchar DEFAULT NULL, rxtodeje varchar DEFAULT NULL, rxtodav varchar DEFAULT NULL, rxtodavc varchar DEFAULT NULL,
    rxtoiesf varchar DEFAULT NULL, rxtoicyl varchar DEFAULT NULL, rxtoieje varchar DEFAULT NULL, rxtoiav varchar DEFAULT NULL,
    rxtoiavc varchar DEFAULT NULL, rxtaoav varchar DEFAULT NULL, rxtaoavc varchar DEFAULT NULL, rxtdp varchar DEFAULT NULL,
    rxtalt varchar DEFAULT NULL, rxtadd varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaRxTo (rxtcodpaci, rxtnumisto, rxtodesf, rxtodcyl, rxtodeje, rxtodav, rxtodavc, rxtoiesf, rxtoicyl, rxtoieje,
        rxtoiav, rxtoiavc, rxtaoav, rxtaoavc, rxtdp, rxtalt, rxtadd)
    VALUES (rxtcodpaci, rxtnumisto, rxtodesf, rxtodcyl, rxtodeje, rxtodav, rxtodavc, rxtoiesf, rxtoicyl, rxtoieje,
        rxtoiav, rxtoiavc, rxtaoav, rxtaoavc, rxtdp, rxtalt, rxtadd);
END $$;

CREATE FUNCTION dbo.sp_exarxpa(rxpcodpaci varchar DEFAULT NULL, rxpnumisto varchar DEFAULT NULL, rxpodesf varchar DEFAULT NULL,
    rxpodcyl varchar DEFAULT NULL, rxpodeje varchar DEFAULT NULL, rxpodav varchar DEFAULT NULL, rxpodavc varchar DEFAULT NULL,
    rxpoiesf varchar DEFAULT NULL, rxpoicyl varchar DEFAULT NULL, rxpoieje varchar DEFAULT NULL, rxpoiav varchar DEFAULT NULL,
    rxpoiavc varchar DEFAULT NULL, rxpaoav varchar DEFAULT NULL, rxpaoavc varchar DEFAULT NULL, rxpdp varchar DEFAULT NULL,
    rxpalt varchar DEFAULT NULL, rxpadd varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaRxPa (rxpcodpaci, rxpnumisto, rxpodesf, rxpodcyl, rxpodeje, rxpodav, rxpodavc, rxpoiesf, rxpoicyl, rxpoieje,
        rxpoiav, rxpoiavc, rxpaoav, rxpaoavc, rxpdp, rxpalt, rxpadd)
    VALUES (rxpcodpaci, rxpnumisto, rxpodesf, rxpodcyl, rxpodeje, rxpodav, rxpodavc, rxpoiesf, rxpoicyl, rxpoieje,
        rxpoiav, rxpoiavc, rxpaoav, rxpaoavc, rxpdp, rxpalt, rxpadd);
END $$;

CREATE FUNCTION dbo.sp_exakerat(kercodpaci varchar DEFAULT NULL, kernumisto varchar DEFAULT NULL, kerodhori varchar DEFAULT NULL,
    kerodverti varchar DEFAULT NULL, kerodeje varchar DEFAULT NULL, kerodcyl varchar DEFAULT NULL, keroihori varchar DEFAULT NULL,
    keroiverti varchar DEFAULT NULL, keroieje varchar DEFAULT NULL, keroicyl varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaKerat (kercodpaci, kernumisto, kerodhori, kerodverti, kerodeje, kerodcyl, keroihori, keroiverti, keroieje, keroicyl)
    VALUES (kercodpaci, kernumisto, kerodhori, kerodverti, kerodeje, kerodcyl, keroihori, keroiverti, keroieje, keroicyl);
END $$;

CREATE FUNCTION dbo.sp_exalentecon(ktmcodpaci varchar DEFAULT NULL, ktmnumisto varchar DEFAULT NULL,
    ktmpd1d varchar DEFAULT NULL, ktmpd1i varchar DEFAULT NULL, ktmcb1d varchar DEFAULT NULL, ktmcb1i varchar DEFAULT NULL,
    ktmdim1d varchar DEFAULT NULL, ktmdim1i varchar DEFAULT NULL, ktmdis1d varchar DEFAULT NULL, ktmdis1i varchar DEFAULT NULL,
    ktmsob1d varchar DEFAULT NULL, ktmsob1i varchar DEFAULT NULL, ktmee1d varchar DEFAULT NULL, ktmee1i varchar DEFAULT NULL,
    ktmav1d varchar DEFAULT NULL, ktmav1i varchar DEFAULT NULL, ktmrcb1d varchar DEFAULT NULL, ktmrcb1i varchar DEFAULT NULL,
    ktmrdi1d varchar DEFAULT NULL, ktmrdi1i varchar DEFAULT NULL,
    ktmpd2d varchar DEFAULT NULL, ktmpd2i varchar DEFAULT NULL, ktmcb2d varchar DEFAULT NULL, ktmcb2i varchar DEFAULT NULL,
    ktmdim2d varchar DEFAULT NULL, ktmdim2i varchar DEFAULT NULL, ktmdis2d varchar DEFAULT NULL, ktmdis2i varchar DEFAULT NULL,
    ktmsob2d varchar DEFAULT NULL, ktmsob2i varchar DEFAULT NULL, ktmee2d varchar DEFAULT NULL, ktmee2i varchar DEFAULT NULL,
    ktmav2d varchar DEFAULT NULL, ktmav2i varchar DEFAULT NULL, ktmrcb2d varchar DEFAULT NULL, ktmrcb2i varchar DEFAULT NULL,
    ktmrdi2d varchar DEFAULT NULL, ktmrdi2i varchar DEFAULT NULL,
    ktmpd3d varchar DEFAULT NULL, ktmpd3i varchar DEFAULT NULL, ktmcb3d varchar DEFAULT NULL, ktmcb3i varchar DEFAULT NULL,
    ktmdim3d varchar DEFAULT NULL, ktmdim3i varchar DEFAULT NULL, ktmdis3d varchar DEFAULT NULL, ktmdis3i varchar DEFAULT NULL,
    ktmsob3d varchar DEFAULT NULL, ktmsob3i varchar DEFAULT NULL, ktmee3d varchar DEFAULT NULL, ktmee3i varchar DEFAULT NULL,
    ktmav3d varchar DEFAULT NULL, ktmav3i varchar DEFAULT NULL, ktmrcb3d varchar DEFAULT NULL, ktmrcb3i varchar DEFAULT NULL,
    ktmrdi3d varchar DEFAULT NULL, ktmrdi3i varchar DEFAULT NULL,
    ktmpdld varchar DEFAULT NULL, ktmpdli varchar DEFAULT NULL, ktmcbld varchar DEFAULT NULL, ktmcbli varchar DEFAULT NULL,
    ktmdimld varchar DEFAULT NULL, ktmdimli varchar DEFAULT NULL, ktmdisld varchar DEFAULT NULL, ktmdisli varchar DEFAULT NULL,
    ktmeeld varchar DEFAULT NULL, ktmeeli varchar DEFAULT NULL, ktmmatd varchar DEFAULT NULL, ktmmati varchar DEFAULT NULL,
    ktmcold varchar DEFAULT NULL, ktmcoli varchar DEFAULT NULL, ktmotrd varchar DEFAULT NULL, ktmotri varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsExaLentecon VALUES (ktmcodpaci, ktmnumisto,
        ktmpd1d, ktmpd1i, ktmcb1d, ktmcb1i, ktmdim1d, ktmdim1i, ktmdis1d, ktmdis1i, ktmsob1d, ktmsob1i, ktmee1d, ktmee1i, ktmav1d, ktmav1i,
        ktmrcb1d, ktmrcb1i, ktmrdi1d, ktmrdi1i,
        ktmpd2d, ktmpd2i, ktmcb2d, ktmcb2i, ktmdim2d, ktmdim2i, ktmdis2d, ktmdis2i, ktmsob2d, ktmsob2i, ktmee2d, ktmee2i, ktmav2d, ktmav2i,
        ktmrcb2d, ktmrcb2i, ktmrdi2d, ktmrdi2i,
        ktmpd3d, ktmpd3i, ktmcb3d, ktmcb3i, ktmdim3d, ktmdim3i, ktmdis3d, ktmdis3i, ktmsob3d, ktmsob3i, ktmee3d, ktmee3i, ktmav3d, ktmav3i,
        ktmrcb3d, ktmrcb3i, ktmrdi3d, ktmrdi3i,
        ktmpdld, ktmpdli, ktmcbld, ktmcbli, ktmdimld, ktmdimli, ktmdisld, ktmdisli, ktmeeld, ktmeeli, ktmmatd, ktmmati, ktmcold, ktmcoli,
        ktmotrd, ktmotri);
END $$;

-- Lenses and extras recommended at the exam (FrmOrdenPresu.3 reads them back for the budget).
CREATE FUNCTION dbo.sp_lenterecom(ltrlcodepa varchar DEFAULT NULL, ltrlnhisto varchar DEFAULT NULL, ltrlvista varchar DEFAULT NULL,
    ltrlojo varchar DEFAULT NULL, ltrlcode varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsLenteRecL (ltrlcodepa, ltrlnhisto, ltrlvista, ltrlojo, ltrlcode) VALUES (ltrlcodepa, ltrlnhisto, ltrlvista, ltrlojo, ltrlcode);
END $$;

CREATE FUNCTION dbo.sp_adicom(ltrlacodepa varchar DEFAULT NULL, ltrlanhisto varchar DEFAULT NULL, ltrlavista varchar DEFAULT NULL,
    ltrlaojo varchar DEFAULT NULL, ltrlacode varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsLenteRecA (ltrlacodepa, ltrlanhisto, ltrlavista, ltrlaojo, ltrlacode)
    VALUES (ltrlacodepa, ltrlanhisto, ltrlavista, ltrlaojo, ltrlacode);
END $$;

-- FrmExamen.11: the recommendations of one exam are withdrawn.
CREATE FUNCTION dbo.sp_anulenrecla(codepac varchar DEFAULT NULL, numhisto varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsLenteRecL r WHERE r.ltrlcodepa = codepac AND r.ltrlnhisto = numhisto;
    DELETE FROM dbo.tbdsLenteRecA a WHERE a.ltrlacodepa = codepac AND a.ltrlanhisto = numhisto;
END $$;

-- ---------------------------------------------------------------- visual therapy (FrmOrdenTerapia)
-- New therapy order; the therapy counter moves on (FrmOrdenTerapia shows xterap as the next code).
CREATE FUNCTION dbo.sp_terapia(trpcode varchar DEFAULT NULL, trppaci varchar DEFAULT NULL, trpfec timestamp DEFAULT NULL,
    trpfecx date DEFAULT NULL, agvodvl varchar DEFAULT NULL, agvoivl varchar DEFAULT NULL, agvodvc varchar DEFAULT NULL,
    agvoivc varchar DEFAULT NULL, dsvodmed varchar DEFAULT NULL, dsvodeje varchar DEFAULT NULL, dsvodbase varchar DEFAULT NULL,
    dsvoimed varchar DEFAULT NULL, dsvoieje varchar DEFAULT NULL, dsvoibase varchar DEFAULT NULL, rsod varchar DEFAULT NULL,
    osod varchar DEFAULT NULL, rtod varchar DEFAULT NULL, oiod varchar DEFAULT NULL, riod varchar DEFAULT NULL, rsoi varchar DEFAULT NULL,
    osoi varchar DEFAULT NULL, rtoi varchar DEFAULT NULL, oioi varchar DEFAULT NULL, rioi varchar DEFAULT NULL, trpprog varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdTerapia (trpcode, trppaci, trpfec, trpfecx, agvodvl, agvoivl, agvodvc, agvoivc, dsvodmed, dsvodeje, dsvodbase,
        dsvoimed, dsvoieje, dsvoibase, rsod, osod, rtod, oiod, riod, rsoi, osoi, rtoi, oioi, rioi, trpprog)
    VALUES (trpcode, trppaci, coalesce(trpfec, now()), trpfecx, agvodvl, agvoivl, agvodvc, agvoivc, dsvodmed, dsvodeje, dsvodbase,
        dsvoimed, dsvoieje, dsvoibase, rsod, osod, rtod, oiod, riod, rsoi, osoi, rtoi, oioi, rioi, trpprog);
    UPDATE dbo.tbdsCadenas SET xterap = greatest(xterap, dbo.fn_int(split_part(trpcode, ':', 2)) + 1);
END $$;

CREATE FUNCTION dbo.sp_actualtera(trpcode varchar DEFAULT NULL, trppaci varchar DEFAULT NULL, trpfecx date DEFAULT NULL,
    agvodvl varchar DEFAULT NULL, agvoivl varchar DEFAULT NULL, agvodvc varchar DEFAULT NULL, agvoivc varchar DEFAULT NULL,
    dsvodmed varchar DEFAULT NULL, dsvodeje varchar DEFAULT NULL, dsvodbase varchar DEFAULT NULL, dsvoimed varchar DEFAULT NULL,
    dsvoieje varchar DEFAULT NULL, dsvoibase varchar DEFAULT NULL, rsod varchar DEFAULT NULL, osod varchar DEFAULT NULL,
    rtod varchar DEFAULT NULL, oiod varchar DEFAULT NULL, riod varchar DEFAULT NULL, rsoi varchar DEFAULT NULL, osoi varchar DEFAULT NULL,
    rtoi varchar DEFAULT NULL, oioi varchar DEFAULT NULL, rioi varchar DEFAULT NULL, trpprog varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsOrdTerapia t
       SET trppaci = coalesce(sp_actualtera.trppaci, t.trppaci), trpfecx = coalesce(sp_actualtera.trpfecx, t.trpfecx),
           agvodvl = sp_actualtera.agvodvl, agvoivl = sp_actualtera.agvoivl, agvodvc = sp_actualtera.agvodvc, agvoivc = sp_actualtera.agvoivc,
           dsvodmed = sp_actualtera.dsvodmed, dsvodeje = sp_actualtera.dsvodeje, dsvodbase = sp_actualtera.dsvodbase,
           dsvoimed = sp_actualtera.dsvoimed, dsvoieje = sp_actualtera.dsvoieje, dsvoibase = sp_actualtera.dsvoibase,
           rsod = sp_actualtera.rsod, osod = sp_actualtera.osod, rtod = sp_actualtera.rtod, oiod = sp_actualtera.oiod,
           riod = sp_actualtera.riod, rsoi = sp_actualtera.rsoi, osoi = sp_actualtera.osoi, rtoi = sp_actualtera.rtoi,
           oioi = sp_actualtera.oioi, rioi = sp_actualtera.rioi, trpprog = sp_actualtera.trpprog
     WHERE t.trpcode = sp_actualtera.trpcode;
END $$;

-- Home exercise of a therapy order.
CREATE FUNCTION dbo.sp_teracasa(trdcode varchar DEFAULT NULL, trdejer varchar DEFAULT NULL, trdnom varchar DEFAULT NULL,
    trdtime varchar DEFAULT NULL, trdmater varchar DEFAULT NULL, trddema varchar DEFAULT NULL, trdfecha date DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdTerEjer (trdcode, trdejer, trdnom, trdtime, trdmater, trddema, trdfecha)
    VALUES (trdcode, trdejer, trdnom, trdtime, trdmater, trddema, trdfecha);
END $$;

-- Procedure steps chosen for one exercise.
CREATE FUNCTION dbo.sp_teraprocer(trpcode varchar DEFAULT NULL, trpejer varchar DEFAULT NULL, trpprode varchar DEFAULT NULL,
    trpproce varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdEjerPro (trpcode, trpejer, trpprode, trpproce) VALUES (trpcode, trpejer, btrim(trpprode), btrim(trpproce));
END $$;

-- ---------------------------------------------------------------- document numbers (FrmOrdenTrabajo.12, FrmOrdenCcaja.5, FrmCierrePrin.3)
-- Each returns the next number of its series and keeps it as the last one used.
CREATE FUNCTION dbo.sp_numerodeodt(INOUT caporden integer DEFAULT NULL) LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsCadenas SET xodt = xodt + 1 RETURNING xodt INTO caporden;
END $$;

CREATE FUNCTION dbo.sp_numerodecrt(INOUT caporden integer DEFAULT NULL) LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsCadenas SET xcrt = xcrt + 1 RETURNING xcrt INTO caporden;
END $$;

CREATE FUNCTION dbo.sp_numerodeexa(INOUT caporden integer DEFAULT NULL) LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsCadenas SET xexa = xexa + 1 RETURNING xexa INTO caporden;
END $$;

CREATE FUNCTION dbo.sp_numerodevta(INOUT caporden integer DEFAULT NULL) LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsCadenas SET xvdt = xvdt + 1 RETURNING xvdt INTO caporden;
END $$;

CREATE FUNCTION dbo.sp_numerodecmp(INOUT caporden integer DEFAULT NULL) LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsCadenas SET xcmp = xcmp + 1 RETURNING xcmp INTO caporden;
END $$;

-- Number of the next cash closing.
CREATE FUNCTION dbo.sp_numcie(INOUT numercie integer DEFAULT NULL) LANGUAGE plpgsql AS $$
BEGIN
    SELECT coalesce(max(c.cienum), 0) + 1 INTO numercie FROM dbo.tbdsCierrePrin c;
END $$;

-- ---------------------------------------------------------------- the order being built (FrmOrdenTrabajo.8/.9, FrmOrdenPresu)
-- One product line for the seller's order. Prices come from the catalogue with VAT added (certificates carry none):
-- discounted frames ("ARMAZONES.") from tbdsProduDesto, lenses from tbdsProLenValo, everything else from tbdsProdCostos.
CREATE FUNCTION dbo.sp_salesprodus(chiusur varchar DEFAULT NULL, cantidad numeric DEFAULT NULL, categoria varchar DEFAULT NULL,
    identis varchar DEFAULT NULL, codigo varchar DEFAULT NULL, descrip varchar DEFAULT NULL, lado varchar DEFAULT NULL,
    stok varchar DEFAULT NULL, marka varchar DEFAULT NULL, "local" varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
DECLARE
    factor  numeric := dbo.fn_factoriva();
    preven  numeric;
    premin  numeric;
    dias    integer := 0;
    canti   numeric := coalesce(cantidad, 1);
    total   numeric;
BEGIN
    IF categoria = 'CERTIFICADO' THEN
        factor := 1;
    END IF;
    -- FrmOrdenPresu sends the frame with brand "-": the brand is that of the frame it picked (@identis is its prdId),
    -- so that FrmOrdenTrabajo and sp_downstock find its stock by code and brand.
    IF categoria = 'ARMAZONES' AND coalesce(marka, '-') = '-' THEN
        SELECT p.prdmar INTO marka FROM dbo.tbdsProductos p
         WHERE p.prdcode = codigo AND p.prdcate = 'ARMAZONES'
         ORDER BY (p.prdId = dbo.fn_int(identis)) DESC
         LIMIT 1;
    END IF;
    IF right(categoria, 1) = '.' THEN
        SELECT d.prdpred, d.prdpred INTO preven, premin FROM dbo.tbdsProduDesto d WHERE d.prdcoded = codigo LIMIT 1;
    ELSIF categoria IN ('LENTES', 'LCONTA') THEN
        SELECT v.valprecio, v.valmini INTO preven, premin FROM dbo.tbdsProLenValo v WHERE v.valcode = codigo LIMIT 1;
        SELECT l.lendias INTO dias FROM dbo.tbdsProduLentes l WHERE l.lencode = codigo LIMIT 1;
    ELSE
        SELECT c.prdvpreven, c.prdvpremin INTO preven, premin
          FROM dbo.tbdsProdCostos c
         WHERE c.prdvcode = codigo AND (coalesce(marka, '-') = '-' OR c.prdvmarca = marka)
           AND (c.prdvcate = categoria OR (categoria <> 'CERTIFICADO' AND c.prdvcate NOT IN ('ARMESTUCHE', 'CERTIFICADO')))
         ORDER BY (c.prdvcate = categoria) DESC
         LIMIT 1;
    END IF;
    preven := round(coalesce(preven, 0) * factor, 2);
    premin := round(coalesce(premin, preven / factor) * factor, 2);
    total  := round(preven * canti, 2);
    INSERT INTO dbo.tbdsVtaTemp (vtmpcodeusr, vtmpcate, vtmpcanti, vtmpcode, vtmpnom, vtmppreu, vtmpdescu, vtmptotal, vtmpdias, vtmpprem,
                                 vtmppren, vtmppret, vtmpsub, vtmpdest, vtmplado, vtmstok, vtmmarka, vtmpidpro, vtmplocal)
    VALUES (chiusur, categoria, canti, codigo, descrip, preven, 0, total, coalesce(dias, 0), premin,
            preven, preven, round(total / factor, 2), 0, coalesce(lado, '-'), coalesce(stok, '-'), coalesce(marka, '-'),
            dbo.fn_int(identis), "local");
END $$;

-- FrmOrdenTrabajo.9: the clicked line leaves the seller's order.
CREATE FUNCTION dbo.sp_delventaodt(elimcode varchar DEFAULT NULL, codusa varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsVtaTemp t WHERE t.vtmpcode = elimcode AND t.vtmpcodeusr = codusa;
END $$;

-- FrmOrdenPresu.10 passes the seller in @codigo and the product code in @lado.
CREATE FUNCTION dbo.sp_salprodusdel(codigo varchar DEFAULT NULL, lado varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsVtaTemp t WHERE t.vtmpcodeusr = codigo AND t.vtmpcode = lado;
END $$;

-- The seller's unsaved lines (and the print copy of the order) are cleared.
CREATE FUNCTION dbo.elimusrodt(usuario varchar DEFAULT NULL, numorden varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsVtaTemp t WHERE t.vtmpcodeusr = usuario;
    DELETE FROM dbo.tbdsVtaTempi p WHERE p.odtdetord = numorden;
END $$;

-- Lenses of the catalogue that fit a prescription, priced with VAT, for one seller (the budget grid reads tbdsVentaLente).
-- A range whose limits were left as "-" does not restrict; contact lenses also match their condition (0/1).
CREATE FUNCTION dbo.sp_findlunassss(vendedor varchar DEFAULT NULL, valoresf varchar DEFAULT NULL, valorcyl varchar DEFAULT NULL,
    valoradd varchar DEFAULT NULL, valorprisma varchar DEFAULT NULL, tipoluna varchar DEFAULT NULL, valortalla varchar DEFAULT NULL,
    valorcondi varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
DECLARE
    factor numeric := dbo.fn_factoriva();
    esf    numeric := coalesce(dbo.fn_num(valoresf), 0);
    cyl    numeric := coalesce(dbo.fn_num(valorcyl), 0);
    adic   numeric := coalesce(dbo.fn_num(valoradd), 0);
    pris   numeric := coalesce(dbo.fn_num(valorprisma), 0);
    talla  numeric := coalesce(dbo.fn_num(valortalla), 0);
BEGIN
    DELETE FROM dbo.tbdsVentaLente v WHERE v.lenvende = vendedor;
    INSERT INTO dbo.tbdsVentaLente (lennombre, lenmater, lenindice, lencolorA, lencolorB, lenprotA, lenprotB, lenprecio, lenaltu, lenmarkA,
                                    lendise, lensubdi, lentipo, lenclase, lencolorC, lencode, lenprov, lencondi, lenindi, lenvende,
                                    lenaltud, lendiame, lenid)
    SELECT coalesce(p.lennombre, '-'), coalesce(p.lenmater, '-'), coalesce(p.lenindice, '-'), coalesce(p.lencolorA, '-'),
           coalesce(p.lencolorB, '-'), coalesce(p.lenprotA, '-'), coalesce(p.lenprotB, '-'), round(coalesce(v.valprecio, 0) * factor, 2),
           coalesce(p.lenaltu, '-'), coalesce(p.lenmarkA, '-'), coalesce(p.lendise, '-'), coalesce(p.lensubdi, '-'),
           coalesce(p.lentipo, '-'), coalesce(p.lenclase, '-'), coalesce(p.lencolorC, '-'), p.lencode, coalesce(p.lenprov, '-'),
           coalesce(p.lencondi, '-'), coalesce(p.lenindi, '-'), vendedor, coalesce(p.lenaltud, '-'), coalesce(p.lendiame, '-'),
           coalesce(p.lenid, 0)
      FROM dbo.tbdsProduLentes p
      JOIN dbo.tbdsProLenMed m ON m.medcode = p.lencode
      LEFT JOIN dbo.tbdsProLenValo v ON v.valcode = p.lencode
     WHERE coalesce(p.lenestate, 'ACTIVO') = 'ACTIVO'
       AND CASE
             WHEN tipoluna = 'L.Contacto' THEN p.lendise = 'L. CONTACTO' AND (valorcondi IS NULL OR p.lencondi = valorcondi)
             WHEN tipoluna IN ('Visión Cercana', 'Visión Lejana') THEN p.lendise = 'MONOFOCALES'
             WHEN tipoluna IN ('Multifocal', 'Lejana y Cercana') THEN p.lendise IN ('BIFOCALES', 'PROGRESIVOS')
             ELSE p.lendise <> 'L. CONTACTO'
           END
       AND CASE
             WHEN cyl = 0 THEN m.medesflmi = '-' OR m.medesflma = '-'
                               OR esf BETWEEN least(m.medesflmin, m.medesflman) AND greatest(m.medesflmin, m.medesflman)
             ELSE (m.medesfcylmi = '-' OR m.medesfcylma = '-'
                   OR esf BETWEEN least(m.medesfcylmin, m.medesfcylman) AND greatest(m.medesfcylmin, m.medesfcylman))
              AND (m.medcylmi = '-' OR m.medcylma = '-'
                   OR cyl BETWEEN least(m.medcylmin, m.medcylman) AND greatest(m.medcylmin, m.medcylman))
           END
       AND (adic = 0 OR m.medaddlmi = '-' OR m.medaddlma = '-'
            OR adic BETWEEN least(m.medaddlmin, m.medaddlman) AND greatest(m.medaddlmin, m.medaddlman))
       AND (talla = 0 OR m.medtlmi = '-' OR m.medtlma = '-'
            OR talla BETWEEN least(m.medtlmin, m.medtlman) AND greatest(m.medtlmin, m.medtlman))
       AND (pris = 0 OR m.medpris = '-' OR pris <= m.medprisn);
END $$;

-- Closing the budget form: the seller's lens list is emptied.
CREATE FUNCTION dbo.sp_odtelimedi(lenvende varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsVentaLente v WHERE v.lenvende = sp_odtelimedi.lenvende;
END $$;

-- ---------------------------------------------------------------- saving a work order (FrmOrdenTrabajo.12)
-- Order header. A credit order is also put on the list of orders to collect (tbdsOrdRetirosC), due 30 days later.
CREATE FUNCTION dbo.sp_ordentrabajo(ordnum varchar DEFAULT NULL, ordtip varchar DEFAULT NULL, ordusr varchar DEFAULT NULL,
    ordfec date DEFAULT NULL, ordhora varchar DEFAULT NULL, ordhistory varchar DEFAULT NULL, ordcodcli varchar DEFAULT NULL,
    ordcedcli varchar DEFAULT NULL, ordvin varchar DEFAULT NULL, ordprise varchar DEFAULT NULL, ordcedvin varchar DEFAULT NULL,
    ordopt varchar DEFAULT NULL, ordfecex date DEFAULT NULL, ordestado varchar DEFAULT NULL, ordautoriza varchar DEFAULT NULL,
    ordcondi varchar DEFAULT NULL, ordtrabajo varchar DEFAULT NULL, ordsnarma varchar DEFAULT NULL, ordbarra varchar DEFAULT NULL,
    ordnodt varchar DEFAULT NULL, ordnusr varchar DEFAULT NULL, ordnfec varchar DEFAULT NULL, ordnhor varchar DEFAULT NULL,
    ordfecent date DEFAULT NULL, ordsubto numeric DEFAULT NULL, orddesc numeric DEFAULT NULL, ordbase numeric DEFAULT NULL,
    ordiva numeric DEFAULT NULL, ordtotal numeric DEFAULT NULL, ordabono numeric DEFAULT NULL, ordsaldo numeric DEFAULT NULL,
    ordobser varchar DEFAULT NULL, ordfpago varchar DEFAULT NULL, ordlocal varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdTrabajo (ordnum, ordtip, ordusr, ordfec, ordhora, ordhistory, ordcodcli, ordcedcli, ordvin, ordprise, ordcedvin,
        ordopt, ordfecex, ordestado, ordautoriza, ordcondi, ordtrabajo, ordsnarma, ordbarra, ordnodt, ordnusr, ordnfec, ordnhor,
        ordfecent, ordsubto, orddesc, ordbase, ordiva, ordtotal, ordabono, ordsaldo, ordobser, ordfpago, ordlocal)
    VALUES (ordnum, ordtip, ordusr, coalesce(ordfec, current_date), ordhora, ordhistory, ordcodcli, ordcedcli, ordvin, ordprise, ordcedvin,
        ordopt, ordfecex, ordestado, ordautoriza, ordcondi, ordtrabajo, ordsnarma, ordbarra, ordnodt, ordnusr, ordnfec, ordnhor,
        ordfecent, coalesce(ordsubto, 0), coalesce(orddesc, 0), coalesce(ordbase, 0), coalesce(ordiva, 0), coalesce(ordtotal, 0),
        coalesce(ordabono, 0), coalesce(ordsaldo, 0), ordobser, ordfpago, ordlocal);
    IF ordtip = 'Ord. Crédito' AND coalesce(ordsaldo, 0) > 0 THEN
        INSERT INTO dbo.tbdsOrdRetirosC (retord, retfecp, retesta) VALUES (ordnum, coalesce(ordfec, current_date) + 30, 'PENDIENTE');
    END IF;
END $$;

-- Prescription and frame measurements of the order.
CREATE FUNCTION dbo.sp_certificadomed(odtmednum varchar DEFAULT NULL, odtmedtipo varchar DEFAULT NULL,
    odtmedrxfodesf varchar DEFAULT NULL, odtmedrxfodcyl varchar DEFAULT NULL, odtmedrxfodesfc varchar DEFAULT NULL,
    odtmedrxfodcylc varchar DEFAULT NULL, odtmedrxfodinv varchar DEFAULT NULL, odtmedrxfoiesf varchar DEFAULT NULL,
    odtmedrxfoicyl varchar DEFAULT NULL, odtmedrxfoiesfc varchar DEFAULT NULL, odtmedrxfoicylc varchar DEFAULT NULL,
    odtmedrxfoiinv varchar DEFAULT NULL, odtmedrxfodeje varchar DEFAULT NULL, odtmedrxfodav varchar DEFAULT NULL,
    odtmedrxfodavc varchar DEFAULT NULL, odtmedrxfodvalp varchar DEFAULT NULL, odtmedrxfodejep varchar DEFAULT NULL,
    odtmedrxfodbasep varchar DEFAULT NULL, odtmedrxfoieje varchar DEFAULT NULL, odtmedrxfoiav varchar DEFAULT NULL,
    odtmedrxfoiavc varchar DEFAULT NULL, odtmedrxfoivalp varchar DEFAULT NULL, odtmedrxfoiejep varchar DEFAULT NULL,
    odtmedrxfoibasep varchar DEFAULT NULL, odtmedrxfdp varchar DEFAULT NULL, odtmedrxfalt varchar DEFAULT NULL,
    odtmedrxfadd varchar DEFAULT NULL, odtmednasleder varchar DEFAULT NULL, odtmednasceder varchar DEFAULT NULL,
    odtmedaltmder varchar DEFAULT NULL, odtmedaltcder varchar DEFAULT NULL, odtmednasleizq varchar DEFAULT NULL,
    odtmednasceizq varchar DEFAULT NULL, odtmedaltmizq varchar DEFAULT NULL, odtmedaltcizq varchar DEFAULT NULL,
    odtmedinterle varchar DEFAULT NULL, odtmedinterce varchar DEFAULT NULL, odtmedpuente varchar DEFAULT NULL,
    odtmedhbox varchar DEFAULT NULL, odtmedvbox varchar DEFAULT NULL, odtmeddiam varchar DEFAULT NULL, odtmedpano varchar DEFAULT NULL,
    odtmedpanto varchar DEFAULT NULL, odtmedvertice varchar DEFAULT NULL, odtmedespejo varchar DEFAULT NULL,
    odtmedlcodma2 varchar DEFAULT NULL, odtmedlcodmb2 varchar DEFAULT NULL, odtmedlcodmc2 varchar DEFAULT NULL,
    odtmedlcodmd2 varchar DEFAULT NULL, odtmedlcodme2 varchar DEFAULT NULL, odtmedlcodmf2 varchar DEFAULT NULL,
    odtmedlcodmg2 varchar DEFAULT NULL, odtmedlcodmh2 varchar DEFAULT NULL, odtmedlcoima2 varchar DEFAULT NULL,
    odtmedlcoimb2 varchar DEFAULT NULL, odtmedlcoimc2 varchar DEFAULT NULL, odtmedlcoimd2 varchar DEFAULT NULL,
    odtmedlcoime2 varchar DEFAULT NULL, odtmedlcoimf2 varchar DEFAULT NULL, odtmedlcoimg2 varchar DEFAULT NULL,
    odtmedlcoimh2 varchar DEFAULT NULL, odtmedrxfestado varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdMedidas VALUES (odtmednum, odtmedtipo,
        odtmedrxfodesf, odtmedrxfodcyl, odtmedrxfodesfc, odtmedrxfodcylc, odtmedrxfodinv,
        odtmedrxfoiesf, odtmedrxfoicyl, odtmedrxfoiesfc, odtmedrxfoicylc, odtmedrxfoiinv,
        odtmedrxfodeje, odtmedrxfodav, odtmedrxfodavc, odtmedrxfodvalp, odtmedrxfodejep,
        odtmedrxfodbasep, odtmedrxfoieje, odtmedrxfoiav, odtmedrxfoiavc, odtmedrxfoivalp,
        odtmedrxfoiejep, odtmedrxfoibasep, odtmedrxfdp, odtmedrxfalt, odtmedrxfadd,
        odtmednasleder, odtmednasceder, odtmedaltmder, odtmedaltcder,
        odtmednasleizq, odtmednasceizq, odtmedaltmizq, odtmedaltcizq,
        odtmedinterle, odtmedinterce, odtmedpuente, odtmedhbox, odtmedvbox, odtmeddiam,
        odtmedpano, odtmedpanto, odtmedvertice, odtmedespejo,
        odtmedlcodma2, odtmedlcodmb2, odtmedlcodmc2, odtmedlcodmd2, odtmedlcodme2, odtmedlcodmf2, odtmedlcodmg2, odtmedlcodmh2,
        odtmedlcoima2, odtmedlcoimb2, odtmedlcoimc2, odtmedlcoimd2, odtmedlcoime2, odtmedlcoimf2, odtmedlcoimg2, odtmedlcoimh2,
        coalesce(odtmedrxfestado, '-'));
END $$;

-- The seller's lines become the order's detail, plus one note row (side OBSERVA) that FrmPedirLunas reads and rewrites.
-- The note row is category OBSERVA (FrmGarantia takes the first row by category as the frame, so it sorts after ARMAZONES)
-- and quantity 0 with no amount (the invoice and credit note carry it as a line of nothing sold).
CREATE FUNCTION dbo.sp_orddetalle(nomchief varchar DEFAULT NULL, numorde varchar DEFAULT NULL, observa varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdDetalle (odtdetord, odtdetcate, odtdetcode, odtdetnom, odtdetcanti, odtdetpret, odtdettotal, odtdetdescrip,
                                    odtdetpren, odtdetdescu, odtdetlado, odtprover)
    SELECT numorde, rtrim(t.vtmpcate, '.'), t.vtmpcode,
           CASE WHEN t.vtmpcate IN ('LENTES', 'LCONTA') THEN coalesce(l.lennombre, t.vtmpnom)
                WHEN t.vtmpcate = 'ADICIONALES' THEN t.vtmpcode
                ELSE t.vtmpnom END,
           t.vtmpcanti, t.vtmppret, t.vtmptotal,
           CASE WHEN t.vtmpcate = 'ADICIONALES' THEN coalesce(a.adsprod, t.vtmpnom) ELSE t.vtmpnom END,
           t.vtmppren, t.vtmpdescu, t.vtmplado,
           CASE WHEN t.vtmpcate IN ('LENTES', 'LCONTA') THEN coalesce(l.lenprov, '-') ELSE '-' END
      FROM dbo.tbdsVtaTemp t
      LEFT JOIN LATERAL (SELECT x.lennombre, x.lenprov FROM dbo.tbdsProduLentes x WHERE x.lencode = t.vtmpcode LIMIT 1) l ON true
      LEFT JOIN LATERAL (SELECT y.adsprod FROM dbo.tbdsProLenAdi y WHERE y.adscode = t.vtmpcode LIMIT 1) a ON true
     WHERE t.vtmpcodeusr = nomchief
     ORDER BY t.vtmpid;
    INSERT INTO dbo.tbdsOrdDetalle (odtdetord, odtdetcate, odtdetcode, odtdetnom, odtdetcanti, odtdetpret, odtdettotal, odtdetdescrip,
                                    odtdetpren, odtdetdescu, odtdetlado, odtprover)
    VALUES (numorde, 'OBSERVA', '-', '-', 0, 0, 0, coalesce(observa, '-'), 0, 0, 'OBSERVA', '-');
END $$;

-- Stock leaves for every line of the seller's order: frames from the branch, other products by code (and brand).
CREATE FUNCTION dbo.sp_downstock(codechief varchar DEFAULT NULL, "local" varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
DECLARE
    r record;
BEGIN
    FOR r IN SELECT t.vtmpcate, t.vtmpcode, t.vtmmarka, t.vtmpcanti FROM dbo.tbdsVtaTemp t WHERE t.vtmpcodeusr = codechief LOOP
        IF rtrim(r.vtmpcate, '.') = 'ARMAZONES' THEN
            UPDATE dbo.tbdsProdStock s SET prdscanti = s.prdscanti - r.vtmpcanti
             WHERE s.prdscate = 'ARMAZONES' AND s.prdscode = r.vtmpcode AND s.prdsmarca = r.vtmmarka AND s.prdslocal = "local";
        ELSIF r.vtmpcate NOT IN ('LENTES', 'LCONTA', 'ADICIONALES', 'SERVICIOS') THEN   -- lenses and services are ordered, not stocked
            UPDATE dbo.tbdsProdStock s SET prdscanti = s.prdscanti - r.vtmpcanti
             WHERE s.prdscate = r.vtmpcate AND s.prdscode = r.vtmpcode AND (r.vtmmarka = '-' OR s.prdsmarca = r.vtmmarka);
        END IF;
    END LOOP;
END $$;

-- A warehouse lens of this treatment, sphere and cylinder leaves stock.
CREATE FUNCTION dbo.sp_downbodega(bdgprotb varchar DEFAULT NULL, bdgesfb varchar DEFAULT NULL, bdgcylb varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsProLenBode b SET bdgstock = b.bdgstock - 1
     WHERE b.bdgprot = bdgprotb AND b.bdgesf = bdgesfb AND b.bdgcyl = bdgcylb;
END $$;

-- Print copy of the order's items (FrmOrdenTrabajo.13 and FrmReimprime read tbdsVtaTempi for the report).
CREATE FUNCTION dbo.sp_printtempo(odtdetord varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsVtaTempi p WHERE p.odtdetord = sp_printtempo.odtdetord;
END $$;

CREATE FUNCTION dbo.sp_llenarprint(numorden varchar DEFAULT NULL, codechief varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsVtaTempi (odtdetord, odtdetusr, odtdetcate, odtdetcode, odtdetnom, odtdetcanti, odtdetpren, odtdetdescu,
                                  odtdetpret, odtdettotal, odtdetdescrip, odtdetlado)
    SELECT d.odtdetord, codechief, d.odtdetcate, d.odtdetcode, d.odtdetnom, d.odtdetcanti, d.odtdetpren, d.odtdetdescu,
           d.odtdetpret, d.odtdettotal, d.odtdetdescrip, rtrim(d.odtdetlado)
      FROM dbo.tbdsOrdDetalle d
     WHERE d.odtdetord = numorden
     ORDER BY d.odtid;
END $$;

-- ---------------------------------------------------------------- payments (mdlFunciones, FrmOrdenTrabajo, FrmOrdenCcaja)
-- A payment line of the document being built: tdetpgtipo holds the patient code until sp_updpaydetodt numbers the document.
CREATE FUNCTION dbo.sp_paymentdetailodt(tdetacrom varchar DEFAULT NULL, tdetpgtipo varchar DEFAULT NULL, tdetpgusr varchar DEFAULT NULL,
    tdetpgfecha date DEFAULT NULL, tdetpgformpag varchar DEFAULT NULL, tdetpgmedpag varchar DEFAULT NULL,
    tdetpgbancocta varchar DEFAULT NULL, tdetpgnumche varchar DEFAULT NULL, tdetpglote varchar DEFAULT NULL,
    tdetpgrefer varchar DEFAULT NULL, tdetpgtippg varchar DEFAULT NULL, tdetpgplazo varchar DEFAULT NULL,
    tdetpgvalor numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdDetPag (tdetacrom, tdetpgtipo, tdetpgdocu, tdetpgusr, tdetpgfecha, tdetpgformpag, tdetpgmedpag, tdetpgbancocta,
                                   tdetpgnumche, tdetpglote, tdetpgrefer, tdetpgtippg, tdetpgplazo, tdetpgvalor)
    VALUES (tdetacrom, tdetpgtipo, '-', tdetpgusr, coalesce(tdetpgfecha, current_date), tdetpgformpag, tdetpgmedpag, tdetpgbancocta,
            tdetpgnumche, tdetpglote, tdetpgrefer, tdetpgtippg, tdetpgplazo, tdetpgvalor);
END $$;

-- A payment form taken back before the document is saved (@tdetpgtipo carries the document prefix, @tdetpacy the patient).
CREATE FUNCTION dbo.sp_delpaymentdetailodt(tdetpgtipo varchar DEFAULT NULL, tdetpgusr varchar DEFAULT NULL, tdetpacy varchar DEFAULT NULL,
    tdetpgformpag varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsOrdDetPag d
     WHERE d.tdetpgdocu = '-' AND d.tdetacrom = sp_delpaymentdetailodt.tdetpgtipo AND d.tdetpgtipo = tdetpacy
       AND d.tdetpgusr = sp_delpaymentdetailodt.tdetpgusr AND d.tdetpgformpag = sp_delpaymentdetailodt.tdetpgformpag;
END $$;

-- The document is saved: its pending payment lines get its number (FrmOrdenCcaja.6/FrmReimpricmp find them by tdetpgtipo).
CREATE FUNCTION dbo.sp_updpaydetodt(tdetpgdoc varchar DEFAULT NULL, tdetpgdocu varchar DEFAULT NULL, tdetpgpacy varchar DEFAULT NULL,
    tdetpgusr varchar DEFAULT NULL, tdetpgfecha date DEFAULT NULL, vtmptotal numeric DEFAULT NULL, vtmpcode varchar DEFAULT NULL,
    vtmplado varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsOrdDetPag d
       SET tdetpgdocu = sp_updpaydetodt.tdetpgdocu, tdetpgtipo = sp_updpaydetodt.tdetpgdocu,
           tdetpgfecha = coalesce(sp_updpaydetodt.tdetpgfecha, d.tdetpgfecha)
     WHERE d.tdetpgdocu = '-' AND d.tdetacrom = tdetpgdoc AND d.tdetpgtipo = tdetpgpacy AND d.tdetpgusr = sp_updpaydetodt.tdetpgusr;
END $$;

-- Income of a document by payment form (the cash closing sums pgtotal by prefix, user and number range).
CREATE FUNCTION dbo.sp_genpayodt(pgodtacrom varchar DEFAULT NULL, pgodtusr varchar DEFAULT NULL, pgodtnum varchar DEFAULT NULL,
    pgodtfec date DEFAULT NULL, pgforpag varchar DEFAULT NULL, pgtotal numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdPagoGen (pgodtacrom, pgodtusr, pgodtnum, pgodtfec, pgforpag, pgtotal)
    VALUES (pgodtacrom, pgodtusr, pgodtnum, coalesce(pgodtfec, current_date), pgforpag, pgtotal);
END $$;

-- FrmOrdenCcaja: the patient's orders with a balance (all of them, or the one asked for), in the grid's column order.
CREATE FUNCTION dbo.sp_uploadorders(codeclient varchar DEFAULT NULL, codeorder varchar DEFAULT NULL, codcli varchar DEFAULT NULL)
RETURNS TABLE (ordnum varchar, ordfec date, ordhora varchar, ordcodcli varchar, ordusr varchar, ordestado varchar,
               ordtotal numeric, ordabono numeric, ordsaldo numeric, ordcondi varchar)
LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY
    SELECT o.ordnum, o.ordfec, o.ordhora, o.ordcodcli, o.ordusr, o.ordestado, o.ordtotal, o.ordabono, o.ordsaldo, o.ordcondi
      FROM dbo.tbdsOrdTrabajo o
     WHERE o.ordcodcli = coalesce(codeclient, codcli) AND o.ordcondi = 'PENDIENTE' AND o.ordtrabajo <> 'ANULADO'
       AND (coalesce(codeorder, '-') = '-' OR o.ordnum = codeorder)
     ORDER BY o.ordnum;
END $$;

-- ---------------------------------------------------------------- annulments (FrmOrdenAnular)
-- The order is annulled (state, who, when); its lines are marked so lens requests skip them.
CREATE FUNCTION dbo.sp_anulcambi(numodt varchar DEFAULT NULL, usuario varchar DEFAULT NULL, fecha varchar DEFAULT NULL,
    hora varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsOrdTrabajo o
       SET ordtrabajo = 'ANULADO', ordcondi = 'AnulaXCam', ordnusr = usuario, ordnfec = fecha, ordnhor = hora
     WHERE o.ordnum = numodt;
    UPDATE dbo.tbdsOrdDetalle d SET odtprover = 'ANULADO' WHERE d.odtdetord = numodt;
END $$;

-- A cash receipt is annulled and its amount goes back to the order's balance.
CREATE FUNCTION dbo.sp_anulcomcaja(numodt varchar DEFAULT NULL, numcmp varchar DEFAULT NULL, valor numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsCmpCaja c SET cmptip = 'ANULADO' WHERE c.cmpnum = numcmp;
    UPDATE dbo.tbdsOrdTrabajo o
       SET ordabono = o.ordabono - coalesce(valor, 0), ordsaldo = o.ordsaldo + coalesce(valor, 0), ordcondi = 'PENDIENTE'
     WHERE o.ordnum = numodt;
END $$;

-- Lenses of an annulled order that arrived or were finished, kept for reuse (FrmLenAnulados).
CREATE FUNCTION dbo.sp_reglenanula(lterodt varchar DEFAULT NULL, ltertipo varchar DEFAULT NULL, lterestado varchar DEFAULT NULL,
    lteresfd varchar DEFAULT NULL, ltercyld varchar DEFAULT NULL, lterejed varchar DEFAULT NULL, lteresfi varchar DEFAULT NULL,
    ltercyli varchar DEFAULT NULL, lterejei varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsOrdLenAnulados (lterodt, ltertipo, lterestado, lteresfd, ltercyld, lterejed, lteresfi, ltercyli, lterejei)
    VALUES (lterodt, ltertipo, lterestado, lteresfd, ltercyld, lterejed, lteresfi, ltercyli, lterejei);
END $$;

-- ---------------------------------------------------------------- stock and products
CREATE FUNCTION dbo.sp_addprodustok(capcodigo varchar DEFAULT NULL, capmarca varchar DEFAULT NULL, cantidad integer DEFAULT NULL,
    caplocal varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsProdStock s SET prdscanti = s.prdscanti + coalesce(cantidad, 0)
     WHERE s.prdscode = capcodigo AND s.prdsmarca = capmarca AND (caplocal IS NULL OR s.prdslocal = caplocal);
END $$;

CREATE FUNCTION dbo.sp_delprodustok(capcodigo varchar DEFAULT NULL, capmarca varchar DEFAULT NULL, cantidad integer DEFAULT NULL,
    caplocal varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsProdStock s SET prdscanti = s.prdscanti - coalesce(cantidad, 0)
     WHERE s.prdscode = capcodigo AND s.prdsmarca = capmarca AND (caplocal IS NULL OR s.prdslocal = caplocal);
END $$;

-- One kardex line (the stock itself is moved by the caller or by sp_downstock/sp_addprodustok).
CREATE FUNCTION dbo.sp_kardexin(krdfec timestamp DEFAULT NULL, krddocu varchar DEFAULT NULL, krdmarca varchar DEFAULT NULL,
    krdgrupo varchar DEFAULT NULL, krdcode varchar DEFAULT NULL, krding integer DEFAULT NULL, krdegr integer DEFAULT NULL,
    krdtotal integer DEFAULT NULL, krdlocal varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsKardex (krdfec, krdlocal, krddocu, krdmarca, krdgrupo, krdcode, krding, krdegr, krdtotal, krdtipo, krdcanti,
                                krdmode, krdmater, krdprov, krdpren, krdprem)
    SELECT coalesce(krdfec, now()), krdlocal, krddocu, krdmarca, krdgrupo, krdcode, coalesce(krding, 0), coalesce(krdegr, 0),
           coalesce(krdtotal, 0),
           CASE WHEN coalesce(krding, 0) > 0 THEN 'INGRESO' WHEN coalesce(krdegr, 0) > 0 THEN 'EGRESO' ELSE 'SALDO' END,
           greatest(coalesce(krding, 0), coalesce(krdegr, 0)),
           p.prdmode, p.prdmater, p.prdprove, c.prdvpreven, c.prdvpremin
      FROM (SELECT 1) one
      LEFT JOIN LATERAL (SELECT x.prdmode, x.prdmater, x.prdprove FROM dbo.tbdsProductos x
                          WHERE x.prdcode = sp_kardexin.krdcode AND x.prdmar = sp_kardexin.krdmarca LIMIT 1) p ON true
      LEFT JOIN LATERAL (SELECT y.prdvpreven, y.prdvpremin FROM dbo.tbdsProdCostos y
                          WHERE y.prdvcode = sp_kardexin.krdcode AND y.prdvmarca = sp_kardexin.krdmarca LIMIT 1) c ON true;
END $$;

CREATE FUNCTION dbo.sp_produdesto(prdcated varchar DEFAULT NULL, prdcoded varchar DEFAULT NULL, prdmard varchar DEFAULT NULL,
    prdpred numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProduDesto (prdcated, prdcoded, prdmard, prdpred) VALUES (prdcated, prdcoded, prdmard, prdpred);
END $$;

CREATE FUNCTION dbo.sp_produdestoact(prdcated varchar DEFAULT NULL, prdcoded varchar DEFAULT NULL, prdmard varchar DEFAULT NULL,
    prdpred numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsProduDesto d SET prdcated = sp_produdestoact.prdcated, prdmard = sp_produdestoact.prdmard,
                                    prdpred = sp_produdestoact.prdpred
     WHERE d.prdcoded = sp_produdestoact.prdcoded;
END $$;

-- Lens catalogue (FrmProdLentes.6, FrmProdLentecon): the product, its ranges, prices and a stock row.
CREATE FUNCTION dbo.sp_productosc(lenid integer DEFAULT NULL, lencate varchar DEFAULT NULL, lencode varchar DEFAULT NULL,
    lenprov varchar DEFAULT NULL, lendise varchar DEFAULT NULL, lensubdi varchar DEFAULT NULL, lentipo varchar DEFAULT NULL,
    lencondi varchar DEFAULT NULL, lenmarka varchar DEFAULT NULL, lenmarkb varchar DEFAULT NULL, lennombre varchar DEFAULT NULL,
    lenmater varchar DEFAULT NULL, lenclase varchar DEFAULT NULL, lencolora varchar DEFAULT NULL, lencolorb varchar DEFAULT NULL,
    lencolorc varchar DEFAULT NULL, lenprota varchar DEFAULT NULL, lenprotb varchar DEFAULT NULL, lendias varchar DEFAULT NULL,
    lenestate varchar DEFAULT NULL, lenvende varchar DEFAULT NULL, lenprecio numeric DEFAULT NULL, lenindi varchar DEFAULT NULL,
    leninlim varchar DEFAULT NULL, lenindice varchar DEFAULT NULL, lenaltu varchar DEFAULT NULL, lenaltud varchar DEFAULT NULL,
    lendiame varchar DEFAULT NULL, lenprotc varchar DEFAULT NULL, lenprotd varchar DEFAULT NULL, lenprote varchar DEFAULT NULL,
    lenprotf varchar DEFAULT NULL, lenprotg varchar DEFAULT NULL, lenproth varchar DEFAULT NULL, lenproti varchar DEFAULT NULL,
    lenprotj varchar DEFAULT NULL, lencoloress varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProduLentes (lenid, lencate, lencode, lenprov, lendise, lensubdi, lentipo, lencondi, lenmarkA, lenmarkB, lennombre,
        lenmater, lenclase, lencolorA, lencolorB, lencolorC, lenprotA, lenprotB, lenprotC, lenprotD, lenprotE, lenprotF, lenprotG,
        lenprotH, lenprotI, lenprotJ, lendias, lenestate, lenvende, lenprecio, lenindi, leninlim, lenindice, lenaltu, lenaltud,
        lendiame, lencoloress)
    VALUES (lenid, lencate, lencode, lenprov, lendise, coalesce(lensubdi, '-'), coalesce(lentipo, '-'), lencondi, lenmarka,
        coalesce(lenmarkb, '-'), lennombre, lenmater, coalesce(lenclase, '-'), lencolora, coalesce(lencolorb, '-'), coalesce(lencolorc, '-'),
        coalesce(lenprota, '-'), coalesce(lenprotb, '-'), coalesce(lenprotc, '-'), coalesce(lenprotd, '-'), coalesce(lenprote, '-'),
        coalesce(lenprotf, '-'), coalesce(lenprotg, '-'), coalesce(lenproth, '-'), coalesce(lenproti, '-'), coalesce(lenprotj, '-'),
        dbo.fn_int(lendias), coalesce(lenestate, 'ACTIVO'), coalesce(lenvende, '-'), coalesce(lenprecio, 0), coalesce(lenindi, '-'),
        coalesce(leninlim, '-'), coalesce(lenindice, '-'), coalesce(lenaltu, '-'), coalesce(lenaltud, '-'), coalesce(lendiame, '-'),
        coalesce(lencoloress, '-'));
    UPDATE dbo.tbdsCadenas SET xprodus = greatest(xprodus, coalesce(lenid, 0));
END $$;

CREATE FUNCTION dbo.sp_lenmed(medcode varchar DEFAULT NULL, meddiame varchar DEFAULT NULL,
    medesflmi varchar DEFAULT NULL, medesflma varchar DEFAULT NULL, medesflmin numeric DEFAULT NULL, medesflman numeric DEFAULT NULL,
    medesfcylmi varchar DEFAULT NULL, medesfcylma varchar DEFAULT NULL, medcylmi varchar DEFAULT NULL, medcylma varchar DEFAULT NULL,
    medesfcylmin numeric DEFAULT NULL, medesfcylman numeric DEFAULT NULL, medcylmin numeric DEFAULT NULL, medcylman numeric DEFAULT NULL,
    medaddlmi varchar DEFAULT NULL, medaddlma varchar DEFAULT NULL, medaddlmin numeric DEFAULT NULL, medaddlman numeric DEFAULT NULL,
    medtlmi varchar DEFAULT NULL, medtlma varchar DEFAULT NULL, medtlmin numeric DEFAULT NULL, medtlman numeric DEFAULT NULL,
    medpris varchar DEFAULT NULL, medprisn numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProLenMed (medcode, meddiame, medesflmi, medesflma, medesflmin, medesflman, medesfcylmi, medesfcylma,
        medesfcylmin, medesfcylman, medcylmi, medcylma, medcylmin, medcylman, medaddlmi, medaddlma, medaddlmin, medaddlman,
        medtlmi, medtlma, medtlmin, medtlman, medpris, medprisn)
    VALUES (medcode, coalesce(meddiame, '-'), coalesce(medesflmi, '-'), coalesce(medesflma, '-'), coalesce(medesflmin, 0),
        coalesce(medesflman, 0), coalesce(medesfcylmi, '-'), coalesce(medesfcylma, '-'), coalesce(medesfcylmin, 0),
        coalesce(medesfcylman, 0), coalesce(medcylmi, '-'), coalesce(medcylma, '-'), coalesce(medcylmin, 0), coalesce(medcylman, 0),
        coalesce(medaddlmi, '-'), coalesce(medaddlma, '-'), coalesce(medaddlmin, 0), coalesce(medaddlman, 0),
        coalesce(medtlmi, '-'), coalesce(medtlma, '-'), coalesce(medtlmin, 0), coalesce(medtlman, 0),
        coalesce(medpris, '-'), coalesce(medprisn, 0));
END $$;

CREATE FUNCTION dbo.sp_lencostos(valcode varchar DEFAULT NULL, valcosto numeric DEFAULT NULL, valprecio numeric DEFAULT NULL,
    valmini numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProLenValo (valcode, valcosto, valprecio, valmini, valaux)
    VALUES (valcode, coalesce(valcosto, 0), coalesce(valprecio, 0), coalesce(valmini, 0), '-');
END $$;

-- A new lens product starts with a stock row (group "-"), in the main branch.
CREATE FUNCTION dbo.sp_lenstok(prdscate varchar DEFAULT NULL, prdsgrupo varchar DEFAULT NULL, prdscode varchar DEFAULT NULL,
    prdscanti integer DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProdStock (prdscate, prdsmarca, prdsgrupo, prdscode, prdscanti, prdslocal)
    VALUES (prdscate, '-', coalesce(prdsgrupo, '-'), prdscode, coalesce(prdscanti, 0), 'Principal');
END $$;

-- Lists of lens designs/materials/classes (sglctg), brands (sglmrk) and colours (sglcol).
CREATE FUNCTION dbo.sp_lencat(lenctg varchar DEFAULT NULL, sglctg varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProLenCat (lenctg, sglctg) VALUES (lenctg, sglctg);
END $$;

CREATE FUNCTION dbo.sp_lenmrk(nommrk varchar DEFAULT NULL, sglmrk varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProLenMrk (nommrk, sglmrk) VALUES (nommrk, sglmrk);
END $$;

CREATE FUNCTION dbo.sp_lencol(nomcol varchar DEFAULT NULL, sglcol varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProLenCol (nomcol, sglcol) VALUES (nomcol, sglcol);
END $$;

-- Warehouse lenses (FrmProdLenBode, FrmPedirLunas.4).
CREATE FUNCTION dbo.sp_lenbodega(bdgprot varchar DEFAULT NULL, bdgesf varchar DEFAULT NULL, bdgcyl varchar DEFAULT NULL,
    bdgstock integer DEFAULT NULL, bdglimite integer DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProLenBode (bdgprot, bdgesf, bdgcyl, bdgstock, bdglimite)
    VALUES (bdgprot, bdgesf, bdgcyl, coalesce(bdgstock, 0), coalesce(bdglimite, 0));
END $$;

CREATE FUNCTION dbo.sp_lenbodegaup(bdgprot varchar DEFAULT NULL, bdgesf varchar DEFAULT NULL, bdgcyl varchar DEFAULT NULL,
    bdgstock integer DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsProLenBode b SET bdgstock = sp_lenbodegaup.bdgstock
     WHERE b.bdgprot = sp_lenbodegaup.bdgprot AND b.bdgesf = sp_lenbodegaup.bdgesf AND b.bdgcyl = sp_lenbodegaup.bdgcyl;
END $$;

-- Lens request to the supplier, one row per eye (FrmPedirLunas.4).
CREATE FUNCTION dbo.sp_solicitar(sltfecord date DEFAULT NULL, sltnumord varchar DEFAULT NULL, sltusr varchar DEFAULT NULL,
    sltubica varchar DEFAULT NULL, sltesta varchar DEFAULT NULL, sltprove varchar DEFAULT NULL, sltrepre varchar DEFAULT NULL,
    slthora varchar DEFAULT NULL, sltfecsoli varchar DEFAULT NULL, sltordelen varchar DEFAULT NULL, sltfactu varchar DEFAULT NULL,
    sltfecfac varchar DEFAULT NULL, sltnesf varchar DEFAULT NULL, sltncyl varchar DEFAULT NULL, sltneje varchar DEFAULT NULL,
    sltncosto numeric DEFAULT NULL, sltnlente varchar DEFAULT NULL, sltntipo varchar DEFAULT NULL, sltobs varchar DEFAULT NULL,
    odtdetdescrip varchar DEFAULT NULL, odtdetord varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsSolicitud (sltfecord, sltnumord, sltusr, sltubica, sltesta, sltprove, sltrepre, slthora, sltfecsoli, sltordelen,
                                   sltfactu, sltfecfac, sltnesf, sltncyl, sltneje, sltncosto, sltnlente, sltntipo, sltobs)
    VALUES (coalesce(sltfecord, current_date), sltnumord, sltusr, sltubica, sltesta, sltprove, sltrepre, slthora, sltfecsoli, sltordelen,
            sltfactu, sltfecfac, sltnesf, sltncyl, sltneje, coalesce(sltncosto, 0), sltnlente, sltntipo, sltobs);
END $$;

-- Frame warranty handed over (FrmGarantia).
CREATE FUNCTION dbo.sp_garantias(grtpacy varchar DEFAULT NULL, grtodt varchar DEFAULT NULL, grtobs varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsGarantias (grtpacy, grtodt, grtobs) VALUES (grtpacy, grtodt, grtobs);
END $$;

-- ---------------------------------------------------------------- invoices and e-invoicing (FrmFactura, FrmNCredito)
-- FrmFactura.2/FrmNCredito.2: the invoice counter is set to the number typed, with date and user kept.
CREATE FUNCTION dbo.sp_numerfactu(numero varchar DEFAULT NULL, facfecha date DEFAULT NULL, facusr varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    IF btrim(coalesce(numero, '')) ~ '^[0-9]+$' THEN
        UPDATE dbo.tbdsCadenas SET xfac = btrim(numero)::integer;
        INSERT INTO dbo.tbdsNumFactu (numero, facfecha, facusr) VALUES (btrim(numero)::integer, coalesce(facfecha, current_date), facusr);
    END IF;
END $$;

CREATE FUNCTION dbo.sp_factura(facnum varchar DEFAULT NULL, facnumsec integer DEFAULT NULL, facfecha date DEFAULT NULL,
    faccode varchar DEFAULT NULL, facorden varchar DEFAULT NULL, facnom varchar DEFAULT NULL, facced varchar DEFAULT NULL,
    facdir varchar DEFAULT NULL, facfono varchar DEFAULT NULL, facmail varchar DEFAULT NULL, facpago varchar DEFAULT NULL,
    facusr varchar DEFAULT NULL, facsegu varchar DEFAULT NULL, facnomu varchar DEFAULT NULL, faccedu varchar DEFAULT NULL,
    facdiru varchar DEFAULT NULL, facfonou varchar DEFAULT NULL, facmailu varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsFactura (facnum, facnumsec, facfecha, faccode, facorden, facnom, facced, facdir, facfono, facmail, facpago, facusr,
                                 facsegu, facnomu, faccedu, facdiru, facfonou, facmailu)
    VALUES (facnum, facnumsec, coalesce(facfecha, current_date), faccode, facorden, facnom, facced, facdir, facfono, facmail, facpago, facusr,
            facsegu, facnomu, faccedu, facdiru, facfonou, facmailu);
END $$;

CREATE FUNCTION dbo.sp_notacred(ncrnum varchar DEFAULT NULL, ncrnumsec integer DEFAULT NULL, ncrfecha date DEFAULT NULL,
    ncrcode varchar DEFAULT NULL, ncrorden varchar DEFAULT NULL, ncrnom varchar DEFAULT NULL, ncrced varchar DEFAULT NULL,
    ncrdir varchar DEFAULT NULL, ncrfono varchar DEFAULT NULL, ncrmail varchar DEFAULT NULL, ncrusr varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsNotaCredito (ncrnum, ncrnumsec, ncrfecha, ncrcode, ncrorden, ncrnom, ncrced, ncrdir, ncrfono, ncrmail, ncrusr)
    VALUES (ncrnum, ncrnumsec, coalesce(ncrfecha, current_date), ncrcode, ncrorden, ncrnom, ncrced, ncrdir, ncrfono, ncrmail, ncrusr);
END $$;

-- Working rows of the e-invoicing library, keyed by the user's working id (comprobantevid = empcoel).
CREATE FUNCTION dbo.sp_electrocomp(comprobantevid varchar DEFAULT NULL, clienteid varchar DEFAULT NULL,
    comprobantevfecha timestamp DEFAULT NULL, comprobantevtipo varchar DEFAULT NULL, comprobantevnumero varchar DEFAULT NULL,
    comprobantevformapago varchar DEFAULT NULL, comprobantevremision varchar DEFAULT NULL, comprobantevestado varchar DEFAULT NULL,
    comprobantevsubtotal0 numeric DEFAULT NULL, comprobantevsubtotal12 numeric DEFAULT NULL, comprobantevdescuento numeric DEFAULT NULL,
    comprobantevsubtotal numeric DEFAULT NULL, comprobantevivatotal numeric DEFAULT NULL, usuarioid varchar DEFAULT NULL,
    comprobantevtotal numeric DEFAULT NULL, docsri varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.ComprobanteVenta (comprobantevid, clienteid, comprobantevfecha, comprobantevtipo, comprobantevnumero,
        comprobantevformapago, comprobantevremision, comprobantevestado, comprobantevsubtotal0, comprobantevsubtotal12,
        comprobantevdescuento, comprobantevsubtotal, comprobantevivatotal, usuarioid, comprobantevtotal, docsri)
    VALUES (comprobantevid, clienteid, coalesce(comprobantevfecha, now()), comprobantevtipo, comprobantevnumero,
        comprobantevformapago, comprobantevremision, comprobantevestado, coalesce(comprobantevsubtotal0, 0),
        coalesce(comprobantevsubtotal12, 0), coalesce(comprobantevdescuento, 0), coalesce(comprobantevsubtotal, 0),
        coalesce(comprobantevivatotal, 0), usuarioid, coalesce(comprobantevtotal, 0), docsri);
END $$;

CREATE FUNCTION dbo.sp_electrocompnc(comprobantevidnc varchar DEFAULT NULL, clienteidnc varchar DEFAULT NULL,
    comprobantevfechanc timestamp DEFAULT NULL, comprobantevtiponc varchar DEFAULT NULL, comprobantevnumeronc varchar DEFAULT NULL,
    comprobantevnumdocmodinc varchar DEFAULT NULL, comprobantevfechamodinc varchar DEFAULT NULL, comprobantevestadonc varchar DEFAULT NULL,
    comprobantevsubtotal0nc numeric DEFAULT NULL, comprobantevsubtotal12nc numeric DEFAULT NULL,
    comprobantevdescuentonc numeric DEFAULT NULL, comprobantevsubtotalnc numeric DEFAULT NULL,
    comprobantevivatotalnc numeric DEFAULT NULL, comprobantevtotalnc numeric DEFAULT NULL, docsrinc varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.ComprobanteNotaCredito (comprobantevidnc, clienteidnc, comprobantevfechanc, comprobantevtiponc, comprobantevnumeronc,
        comprobantevnumdocmodinc, comprobantevfechamodinc, comprobantevestadonc, comprobantevsubtotal0nc, comprobantevsubtotal12nc,
        comprobantevdescuentonc, comprobantevsubtotalnc, comprobantevivatotalnc, comprobantevtotalnc, docsrinc)
    VALUES (comprobantevidnc, clienteidnc, coalesce(comprobantevfechanc, now()), comprobantevtiponc, comprobantevnumeronc,
        comprobantevnumdocmodinc, comprobantevfechamodinc, comprobantevestadonc, coalesce(comprobantevsubtotal0nc, 0),
        coalesce(comprobantevsubtotal12nc, 0), coalesce(comprobantevdescuentonc, 0), coalesce(comprobantevsubtotalnc, 0),
        coalesce(comprobantevivatotalnc, 0), coalesce(comprobantevtotalnc, 0), docsrinc);
END $$;

CREATE FUNCTION dbo.sp_electroprodu(productoid varchar DEFAULT NULL, productocomprobante varchar DEFAULT NULL,
    productocod varchar DEFAULT NULL, productodescripcion varchar DEFAULT NULL, productoestado varchar DEFAULT NULL,
    productovalor numeric DEFAULT NULL, productocantidad numeric DEFAULT NULL, productoiva varchar DEFAULT NULL,
    productofabricacion varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.Producto (productoid, productocomprobante, productocod, productodescripcion, productoestado, productovalor,
                              productocantidad, productoiva, productofabricacion)
    VALUES (productoid, productocomprobante, productocod, productodescripcion, productoestado, coalesce(productovalor, 0),
            coalesce(productocantidad, 0), productoiva, productofabricacion);
END $$;

CREATE FUNCTION dbo.sp_electroprodetal(productoid varchar DEFAULT NULL, comprobantevid varchar DEFAULT NULL,
    detallevcantidad numeric DEFAULT NULL, detallevvalor numeric DEFAULT NULL, detallevestado varchar DEFAULT NULL,
    detallevdescuento numeric DEFAULT NULL, detallevtotal numeric DEFAULT NULL, detallevdescuentoporc numeric DEFAULT NULL,
    pctced varchar DEFAULT NULL, pctcod varchar DEFAULT NULL, numero varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.DetalleVenta (productoid, comprobantevid, detallevcantidad, detallevvalor, detallevestado, detallevdescuento,
                                  detallevtotal, detallevdescuentoporc)
    VALUES (productoid, comprobantevid, coalesce(detallevcantidad, 0), coalesce(detallevvalor, 0), detallevestado,
            coalesce(detallevdescuento, 0), coalesce(detallevtotal, 0), coalesce(detallevdescuentoporc, 0));
END $$;

-- The working rows of one id are cleared once the document is done.
CREATE FUNCTION dbo.sp_delectro(codelectro varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.DetalleVenta d WHERE d.comprobantevid = codelectro;
    DELETE FROM dbo.Producto p WHERE p.productocomprobante = codelectro;
    DELETE FROM dbo.ComprobanteVenta c WHERE c.comprobantevid = codelectro;
    DELETE FROM dbo.ComprobanteNotaCredito n WHERE n.comprobantevidnc = codelectro;
END $$;

-- The authorised document (PDF and XML) of an order, found again by order (docCode) or access key (docFile).
CREATE FUNCTION dbo.sp_docselectro(doccode varchar DEFAULT NULL, docfecha timestamp DEFAULT NULL, docfile varchar DEFAULT NULL,
    docpdf bytea DEFAULT NULL, docxml bytea DEFAULT NULL, pctced varchar DEFAULT NULL, pctcod varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsElectroDocs (docCode, docfecha, docFile, docPdf, docxml)
    VALUES (doccode, coalesce(docfecha, now()), docfile, docpdf, docxml);
END $$;

-- ---------------------------------------------------------------- expenses, suppliers
-- An expense; its number becomes the last one used (FrmGastos shows xgasto + 1).
CREATE FUNCTION dbo.sp_gastos(gstdoc varchar DEFAULT NULL, gstusr varchar DEFAULT NULL, gstfecha date DEFAULT NULL,
    gstlocal varchar DEFAULT NULL, gstruc varchar DEFAULT NULL, gsttipo varchar DEFAULT NULL, gstdescrip varchar DEFAULT NULL,
    gstcanti numeric DEFAULT NULL, gstsub numeric DEFAULT NULL, gstiva numeric DEFAULT NULL, gsttotal numeric DEFAULT NULL,
    gstsecuency integer DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsGastos (gstdoc, gstusr, gstfecha, gstlocal, gstruc, gsttipo, gstdescrip, gstcanti, gstsub, gstiva, gsttotal, gstsecuency)
    VALUES (gstdoc, gstusr, coalesce(gstfecha, current_date), gstlocal, gstruc, gsttipo, gstdescrip, gstcanti, gstsub, gstiva, gsttotal,
            gstsecuency);
    UPDATE dbo.tbdsCadenas SET xgasto = greatest(xgasto, coalesce(gstsecuency, 0));
END $$;

CREATE FUNCTION dbo.sp_proveedor(prvruc varchar DEFAULT NULL, prvcod varchar DEFAULT NULL, prvtip varchar DEFAULT NULL,
    prvemp varchar DEFAULT NULL, prvrep varchar DEFAULT NULL, prvali varchar DEFAULT NULL, prvdir varchar DEFAULT NULL,
    prvmail varchar DEFAULT NULL, prvcasi varchar DEFAULT NULL, prvpais varchar DEFAULT NULL, prvrgs varchar DEFAULT NULL,
    prvprov varchar DEFAULT NULL, prvciu varchar DEFAULT NULL, prvfonoa varchar DEFAULT NULL, prvfonob varchar DEFAULT NULL,
    prvfonoc varchar DEFAULT NULL, prvfonop varchar DEFAULT NULL, prvobs varchar DEFAULT NULL, prvsecu varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsProvee (prvruc, prvcod, prvtip, prvemp, prvrep, prvali, prvdir, prvmail, prvcasi, prvpais, prvrgs, prvprov, prvciu,
                                prvfonoa, prvfonob, prvfonoc, prvfonop, prvobs, prvsecu)
    VALUES (prvruc, prvcod, prvtip, prvemp, prvrep, prvali, prvdir, prvmail, prvcasi, prvpais, prvrgs, prvprov, prvciu,
            prvfonoa, prvfonob, prvfonoc, prvfonop, prvobs, prvsecu);
END $$;

-- Supplier invoice (FrmFacturaProve, SrptSoliLenteElens).
CREATE FUNCTION dbo.usp_facturaenca(cmpcod varchar DEFAULT NULL, cmpruc varchar DEFAULT NULL, cmpcfac varchar DEFAULT NULL,
    cmpnfac varchar DEFAULT NULL, cmpnum varchar DEFAULT NULL, cmpsri varchar DEFAULT NULL, cmpfem date DEFAULT NULL,
    cmphor varchar DEFAULT NULL, cmpfev date DEFAULT NULL, cmpest varchar DEFAULT NULL, cmppar varchar DEFAULT NULL,
    cmpsub numeric DEFAULT NULL, cmpdesc numeric DEFAULT NULL, cmpbase numeric DEFAULT NULL, cmpiva numeric DEFAULT NULL,
    cmptot numeric DEFAULT NULL, cmpret numeric DEFAULT NULL, cmpdev numeric DEFAULT NULL, cmpabo numeric DEFAULT NULL,
    cmpsld numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsCmpFac (cmpcod, cmpruc, cmpcfac, cmpnfac, cmpnum, cmpsri, cmpfem, cmphor, cmpfev, cmpest, cmppar, cmpsub, cmpdesc,
                                cmpbase, cmpiva, cmptot, cmpret, cmpdev, cmpabo, cmpsld)
    VALUES (cmpcod, cmpruc, cmpcfac, cmpnfac, cmpnum, cmpsri, cmpfem, cmphor, cmpfev, coalesce(cmpest, 'PENDIENTE'), cmppar,
            coalesce(cmpsub, 0), coalesce(cmpdesc, 0), coalesce(cmpbase, 0), coalesce(cmpiva, 0), coalesce(cmptot, 0),
            coalesce(cmpret, 0), coalesce(cmpdev, 0), coalesce(cmpabo, 0), coalesce(cmpsld, cmptot, 0));
END $$;

-- Lens orders of the supplier invoice are marked invoiced (SrptSoliLenteElens lists the uninvoiced ones).
CREATE FUNCTION dbo.usp_facturaelens(numorden varchar DEFAULT NULL, numfactura varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsSolicitud s SET sltfactu = numfactura, sltfecfac = to_char(current_date, 'YYYY/MM/DD')
     WHERE s.sltordelen = numorden AND s.sltfactu = '-';
END $$;

-- A payment to a supplier (FrmProveFactus lists them by payment number pgpprovi).
CREATE FUNCTION dbo.sp_pagosfactudetal(pgpprovi varchar DEFAULT NULL, pgptipo varchar DEFAULT NULL, pgpbco varchar DEFAULT NULL,
    pgpdoc varchar DEFAULT NULL, pgpfec date DEFAULT NULL, pgpval numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsCmpPagosDeta (pgpprovi, pgptipo, pgpbco, pgpdoc, pgpfec, pgpval)
    VALUES (pgpprovi, pgptipo, pgpbco, pgpdoc, coalesce(pgpfec, current_date), coalesce(pgpval, 0));
END $$;

-- ---------------------------------------------------------------- cash closing (FrmCierrePrin.9)
CREATE FUNCTION dbo.sp_cierreprin(cienum varchar DEFAULT NULL, ciefec date DEFAULT NULL, ciehora varchar DEFAULT NULL,
    cieodtini varchar DEFAULT NULL, cieodtfin varchar DEFAULT NULL, ciecmpini varchar DEFAULT NULL, ciecmpfin varchar DEFAULT NULL,
    cievdtini varchar DEFAULT NULL, cievdtfin varchar DEFAULT NULL, ciecrtini varchar DEFAULT NULL, ciecrtfin varchar DEFAULT NULL,
    cieloted varchar DEFAULT NULL, cievloted numeric DEFAULT NULL, cielotem varchar DEFAULT NULL, cievlotem numeric DEFAULT NULL,
    cietlote numeric DEFAULT NULL, cieingre numeric DEFAULT NULL, cieegre numeric DEFAULT NULL, cieusr varchar DEFAULT NULL,
    ciedep varchar DEFAULT NULL, ciedepfec varchar DEFAULT NULL, ciedepval numeric DEFAULT NULL, ciedepobs varchar DEFAULT NULL,
    cieloted2 varchar DEFAULT NULL, cievloted2 numeric DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    -- The ranges arrive as the number after the prefix ("10021"); a whole document number keeps only its digits.
    INSERT INTO dbo.tbdsCierrePrin (cienum, ciefec, ciehora, cieodtini, cieodtfin, ciecmpini, ciecmpfin, cievdtini, cievdtfin, ciecrtini,
        ciecrtfin, cieloted, cievloted, cielotem, cievlotem, cietlote, cieingre, cieegre, cieusr, ciedep, ciedepfec, ciedepval, ciedepobs,
        cieloted2, cievloted2)
    VALUES (dbo.fn_int(regexp_replace(cienum, '^.*:', '')), coalesce(ciefec, current_date), ciehora,
        dbo.fn_int(regexp_replace(cieodtini, '^.*:', '')), dbo.fn_int(regexp_replace(cieodtfin, '^.*:', '')),
        dbo.fn_int(regexp_replace(ciecmpini, '^.*:', '')), dbo.fn_int(regexp_replace(ciecmpfin, '^.*:', '')),
        dbo.fn_int(regexp_replace(cievdtini, '^.*:', '')), dbo.fn_int(regexp_replace(cievdtfin, '^.*:', '')),
        dbo.fn_int(regexp_replace(ciecrtini, '^.*:', '')), dbo.fn_int(regexp_replace(ciecrtfin, '^.*:', '')),
        cieloted, coalesce(cievloted, 0), cielotem, coalesce(cievlotem, 0), coalesce(cietlote, 0), coalesce(cieingre, 0),
        coalesce(cieegre, 0), cieusr, coalesce(ciedep, '-'), coalesce(ciedepfec, '-'), coalesce(ciedepval, 0), ciedepobs,
        cieloted2, coalesce(cievloted2, 0));
END $$;

CREATE FUNCTION dbo.sp_cierreperso(ciepnum varchar DEFAULT NULL, ciepusr varchar DEFAULT NULL, ciepodt numeric DEFAULT NULL,
    ciepcmp numeric DEFAULT NULL, ciepvdt numeric DEFAULT NULL, ciepcrt numeric DEFAULT NULL, ciepgst numeric DEFAULT NULL,
    ciepadel numeric DEFAULT NULL, ciepfalta numeric DEFAULT NULL, ciepsobra numeric DEFAULT NULL, ciepobs varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsCierrePerso (ciepnum, ciepusr, ciepodt, ciepcmp, ciepvdt, ciepcrt, ciepgst, ciepadel, ciepfalta, ciepsobra, ciepobs)
    VALUES (dbo.fn_int(regexp_replace(ciepnum, '^.*:', '')), ciepusr, coalesce(ciepodt, 0), coalesce(ciepcmp, 0), coalesce(ciepvdt, 0), coalesce(ciepcrt, 0), coalesce(ciepgst, 0),
            coalesce(ciepadel, 0), coalesce(ciepfalta, 0), coalesce(ciepsobra, 0), ciepobs);
END $$;

CREATE FUNCTION dbo.sp_cierreconcil(ciecnum varchar DEFAULT NULL, ciecusr varchar DEFAULT NULL, ciecefe numeric DEFAULT NULL,
    ciecche numeric DEFAULT NULL, ciectar numeric DEFAULT NULL, ciectra numeric DEFAULT NULL, cieclote varchar DEFAULT NULL,
    cieclotem varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    INSERT INTO dbo.tbdsCierreConcil (ciecnum, ciecusr, ciecefe, ciecche, ciectar, ciectra, cieclote, cieclotem)
    VALUES (dbo.fn_int(regexp_replace(ciecnum, '^.*:', '')), ciecusr, coalesce(ciecefe, 0), coalesce(ciecche, 0), coalesce(ciectar, 0), coalesce(ciectra, 0), cieclote, cieclotem);
END $$;

-- ---------------------------------------------------------------- orders not collected (SrptListaOdt)
CREATE FUNCTION dbo.sp_listado(lstpacy varchar DEFAULT NULL, lstciu varchar DEFAULT NULL, lsttela varchar DEFAULT NULL,
    lsttelc varchar DEFAULT NULL, lstord varchar DEFAULT NULL, lstfeord date DEFAULT NULL, lstvtot numeric DEFAULT NULL,
    lstvabo numeric DEFAULT NULL, lstvsal numeric DEFAULT NULL, lstfecx date DEFAULT NULL, lstesta varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    DELETE FROM dbo.tbdsOrdListado l WHERE l.lstord = sp_listado.lstord;
    INSERT INTO dbo.tbdsOrdListado (lstpacy, lstciu, lsttela, lsttelc, lstord, lstfeord, lstvtot, lstvabo, lstvsal, lstfecx, lstesta)
    VALUES (lstpacy, lstciu, lsttela, lsttelc, lstord, lstfeord, lstvtot, lstvabo, lstvsal, lstfecx, lstesta);
END $$;

CREATE FUNCTION dbo.sp_listaelim(numorden varchar DEFAULT NULL)
RETURNS void LANGUAGE plpgsql AS $$
BEGIN
    UPDATE dbo.tbdsOrdListado l SET lstesta = 'ELIMINADO' WHERE l.lstord = numorden;
END $$;
