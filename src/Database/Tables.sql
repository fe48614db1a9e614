-- Tables of "ASCE 7-10.mdb" and "ASCE 7-16.mdb" (SQLite files read through stubs/OleDb.vb). The build
-- (Database.targets) runs  cat "<Code>.sql" Tables.sql | sqlite3  in the obj folder and moves the file
-- beside the exe; <Code>.sql first fills the temp table cc with that edition's C&C coefficients. Every value
-- below is computed from these rules over the key lists the code brackets (DataChecker.DataBaseCheck):
--  * Kz = 2.01 (max(z,15)/zg)^(2/alpha), Table 26.9-1 (7-16: 26.11-1): B alpha 7, zg 1200 ft;
--    C 9.5, 900; D 11.5, 700.  q = 0.00256 Kz Kd V^2 psf with Kd = 0.85, Kzt = 1 (the program applies
--    Kzt), Ke = 1.  G = 0.85.  Internal pressure GCpi = +/-0.18 (enclosed building).
--  * MWFRS_WallPressure_Exp_B/C/D (Part 2 wall table): net windward + leeward pressure, internal
--    pressure cancels. Cases 1 = p_h = qh G (0.8 + |Cp_lee|); Cases 2 = p_0 = G (0.8 q15 + |Cp_lee| qh).
--    Columns -half, -1, -2 are L/B = 0.5, 1, 2 with Cp_lee = -0.5, -0.5, -0.3 (Figure 27.4-1).
--  * MWFRS_RoofPressure_Exp_C: external roof pressure qh G Cp, exposure C, Figure 27.4-1 with
--    h/L <= 0.25 (zones 1, 2) and h/L <= 0.5 (zones 3-5). Zone 1 windward slope, Zone 2 leeward slope
--    (wind normal to ridge, Cp linear in the angle between the figure's 10-15-20-25-30-35-45 degree
--    values; "NA" at 9.46 degrees, where roofs under 10 degrees have no slope zones); zones 3, 4, 5
--    are 0 to h/2, h/2 to h and h to 2h from the windward edge (-0.9, -0.9, -0.5). Cases 1 takes
--    the figure's first (more negative) value, Cases 2 its second (-0.18 for the distance zones).
--  * EAF: exposure adjustment factor Kz(h, exposure) / Kz(h, C).
--  * Lambda: lambda = Kz(h, exposure) / 0.70, with the C&C Kz of exposure B (0.70 at 30 ft and
--    below) in the numerator for B; 0.70 is q's Kz of the Part 2 tables (exposure B, h = 30 ft).
--  * C&C, Case 1 = negative pressure q (GCp- - 0.18), Case 2 = positive q (GCp+ + 0.18).
--    GCp(A) is cc's value at 10 sq ft and below, log-linear in A down to its value at area E, constant
--    beyond. CC_Part2 (Part 2, h <= 60) is p_net30: q at 30 ft in exposure B (Kz 0.70), slope rows are
--    the bands up to 7 (Flat: family flat), 7-20 and 20-27 (Hip, Gable, Mansard: family gable, the
--    7-27 band), 27-45 (family steep), walls at Slope 90 (family wall); no minimum pressure applied;
--    the program multiplies by Lambda. A zone cc doesn't list takes its parent zone (2e, 2n, 2r -> 2;
--    3e, 3r -> 3; 1p -> 1 and so on); a zone the band doesn't have is "NA".
--    CC_Both_Pressure_ExpC: q at h, exposure C, A = 10 sq ft, zones 1-3 roof, 4-5 walls; h <= 60 the
--    low-rise figures (Flat band 7, Monoslope family mono, Gable/Hip/Mansard 7-27 band), h > 60
--    Figure 30.6-1 (family high, no positive roof value: "NA"). CC_Part4: as CC_Both with Figure
--    30.6-1 (family high) at every height.
--  * Kzt: Figure 26.8-1 parameters, one row per CmbBxKztShape item.
-- Values are stored as text with '.' decimals (1 decimal for pressures, 2 for factors).

CREATE TEMP TABLE hs(h REAL);
INSERT INTO hs VALUES (15),(20),(30),(40),(50),(60),(70),(80),(90),(100),(110),(120),(130),(140),(150),(160);
CREATE TEMP TABLE vs(v INTEGER);
INSERT INTO vs VALUES (110),(115),(120),(130),(140),(160),(180),(200);
CREATE TEMP TABLE vx(v INTEGER);
INSERT INTO vx VALUES (95),(100),(105),(110),(115),(120),(130),(140),(150),(160),(170),(180),(190),(200);
CREATE TEMP TABLE ex(e TEXT, alpha REAL, zg REAL);
INSERT INTO ex VALUES ('B',7.0,1200),('C',9.5,900),('D',11.5,700);
CREATE TEMP VIEW kz AS SELECT e, h, 2.01 * pow(max(h, 15) / zg, 2 / alpha) AS kz FROM ex, hs;

-- Long form: one row per table, key and column; pivoted into the code's tables at the end.
CREATE TEMP TABLE L(tbl TEXT, Height REAL, Slope REAL, RoofType TEXT, WindArea INTEGER, Zone TEXT,
                    Cases INTEGER, col TEXT, val TEXT);
CREATE TEMP VIEW p AS SELECT 1 AS c UNION ALL SELECT 2;

-- MWFRS walls
INSERT INTO L (tbl, Height, Cases, col, val)
SELECT 'MWFRS_WallPressure_Exp_' || k.e, k.h, p.c, vs.v || '-' || lb.n,
       printf('%.1f', 0.00256 * 0.85 * vs.v * vs.v * 0.85 *
              CASE p.c WHEN 1 THEN k.kz * (0.8 + lb.cp) ELSE 0.8 * k0.kz + lb.cp * k.kz END)
FROM kz k JOIN kz k0 ON k0.e = k.e AND k0.h = 15, vs, p,
     (SELECT 'half' AS n, 0.5 AS cp UNION ALL SELECT '1', 0.5 UNION ALL SELECT '2', 0.3) lb;

-- MWFRS roof, exposure C
CREATE TEMP TABLE ww(a REAL, c1 REAL, c2 REAL, lee REAL);
INSERT INTO ww VALUES (10,-0.7,-0.18,-0.3),(15,-0.5,0.0,-0.5),(20,-0.3,0.2,-0.6),(25,-0.2,0.3,-0.6),
                      (30,-0.2,0.3,-0.6),(35,0.0,0.4,-0.6),(45,0.4,0.4,-0.6);
CREATE TEMP TABLE sl(s REAL);
INSERT INTO sl VALUES (9.46),(14),(18.4),(22.6),(26.6),(36.9),(45);
CREATE TEMP VIEW seg AS SELECT a, c1, c2, lee, lead(a) OVER w AS a2, lead(c1) OVER w AS d1,
       lead(c2) OVER w AS d2, lead(lee) OVER w AS dl FROM ww WINDOW w AS (ORDER BY a);
CREATE TEMP VIEW cpr AS
  SELECT s, 1 AS c, 1 AS z, c1 + (d1 - c1) * (s - a) / (a2 - a) AS cp FROM sl JOIN seg ON s >= a AND s < a2
  UNION ALL SELECT s, 2, 1, c2 + (d2 - c2) * (s - a) / (a2 - a) FROM sl JOIN seg ON s >= a AND s < a2
  UNION ALL SELECT s, p.c, 2, lee + (dl - lee) * (s - a) / (a2 - a) FROM sl JOIN seg ON s >= a AND s < a2, p
  UNION ALL SELECT 45, p.c, 1, 0.4 FROM p UNION ALL SELECT 45, p.c, 2, -0.6 FROM p
  UNION ALL SELECT s, p.c, z.z, CASE WHEN p.c = 2 THEN -0.18 WHEN z.z = 5 THEN -0.5 ELSE -0.9 END
            FROM sl, p, (SELECT 3 AS z UNION ALL SELECT 4 UNION ALL SELECT 5) z;
INSERT INTO L (tbl, Height, Slope, Cases, col, val)
SELECT 'MWFRS_RoofPressure_Exp_C', k.h, sl.s, p.c, vs.v || '-' || z.z,
       CASE WHEN sl.s < 10 AND z.z <= 2 THEN 'NA'
            ELSE printf('%.1f', 0.00256 * k.kz * 0.85 * vs.v * vs.v * 0.85 * cpr.cp) END
FROM kz k, sl, p, vs, (SELECT 1 AS z UNION ALL SELECT 2 UNION ALL SELECT 3 UNION ALL SELECT 4 UNION ALL SELECT 5) z
LEFT JOIN cpr ON cpr.s = sl.s AND cpr.c = p.c AND cpr.z = z.z
WHERE k.e = 'C';

-- EAF and Lambda
INSERT INTO L (tbl, Height, col, val)
SELECT 'EAF', k.h, 'Exp' || k.e, printf('%.2f', k.kz / c.kz) FROM kz k JOIN kz c ON c.e = 'C' AND c.h = k.h
UNION ALL
SELECT 'Lambda', k.h, 'Exp' || k.e, printf('%.2f', max(k.kz, CASE k.e WHEN 'B' THEN 0.70 ELSE 0 END) / 0.70) FROM kz k;

-- C&C coefficient lookup: family, zone (own row, else the parent zone's row), area
CREATE TEMP VIEW pick AS
  SELECT f.fam, z.zone, coalesce((SELECT rowid FROM cc WHERE cc.fam = f.fam AND cc.zone = z.zone),
                                 (SELECT rowid FROM cc WHERE cc.fam = f.fam AND cc.zone = substr(z.zone, 1, 1))) AS id
  FROM (SELECT DISTINCT fam FROM cc) f,
       (SELECT column1 AS zone FROM (VALUES ('1'),('1p'),('2'),('2e'),('2n'),('2r'),('2p'),('3'),('3e'),('3r'),('3p'),('4'),('5'))) z;
CREATE TEMP VIEW gx AS
  SELECT pick.fam, pick.zone, a.A, p.c, CASE p.c WHEN 2 THEN pos10 ELSE neg10 END AS x10,
         CASE p.c WHEN 2 THEN posE ELSE negE END AS xE, CASE p.c WHEN 2 THEN posA ELSE negA END AS ae
  FROM pick JOIN cc ON cc.rowid = pick.id, (SELECT column1 AS A FROM (VALUES (10),(20),(50),(100))) a, p;
CREATE TEMP VIEW gcp AS
  SELECT fam, zone, A, c, CASE WHEN A <= 10 OR x10 IS NULL THEN x10 WHEN A >= ae THEN xE
                               ELSE x10 + (xE - x10) * log10(A / 10.0) / log10(ae / 10.0) END AS g FROM gx;
CREATE TEMP VIEW net AS SELECT fam, zone, A, c, CASE WHEN g IS NULL THEN NULL WHEN c = 2 THEN g + 0.18 ELSE g - 0.18 END AS n FROM gcp;

-- CC_Part2 roof rows and wall rows
CREATE TEMP TABLE rz(rt TEXT, zone TEXT);
INSERT INTO rz VALUES ('Flat','1'),('Flat','1p'),('Flat','2'),('Flat','3'),('Hip','1'),('Hip','2e'),('Hip','2r'),('Hip','3'),
  ('Gable','1'),('Gable','2e'),('Gable','2n'),('Gable','2r'),('Gable','3e'),('Gable','3r'),
  ('Mansard','1'),('Mansard','2e'),('Mansard','2n'),('Mansard','2r'),('Mansard','3e'),('Mansard','3r'),
  ('Mansard','1p'),('Mansard','2p'),('Mansard','3p'),('Walls','4'),('Walls','5');
CREATE TEMP TABLE band(rt TEXT, s REAL, fam TEXT);
INSERT INTO band VALUES ('Flat',7,'flat'),('Flat',20,NULL),('Flat',27,NULL),('Flat',45,NULL),('Walls',90,'wall');
INSERT INTO band SELECT r.rt, b.column1, b.column2 FROM (VALUES (7,NULL),(20,'gable'),(27,'gable'),(45,'steep')) b,
  (SELECT 'Hip' AS rt UNION ALL SELECT 'Gable' UNION ALL SELECT 'Mansard') r;
INSERT INTO L (tbl, RoofType, Slope, WindArea, Zone, Cases, col, val)
SELECT 'CC_Part2', rz.rt, band.s, a.A, rz.zone, p.c, CAST(vx.v AS TEXT),
       (SELECT CASE WHEN n IS NULL THEN 'NA' ELSE printf('%.1f', 0.00256 * 0.70 * 0.85 * vx.v * vx.v * n) END
        FROM (SELECT (SELECT n FROM net WHERE net.fam = band.fam AND net.zone = rz.zone AND net.A = a.A AND net.c = p.c) AS n))
FROM rz JOIN band ON band.rt = rz.rt, (SELECT column1 AS A FROM (VALUES (10),(20),(50),(100))) a, p, vx;

-- CC_Both_Pressure_ExpC and CC_Part4: five zones at 10 sq ft, exposure C, q at h
CREATE TEMP TABLE r5(rt TEXT, fam TEXT);
INSERT INTO r5 VALUES ('Flat','flat'),('Monoslope','mono'),('Gable','gable'),('Hip','gable'),('Mansard','gable');
INSERT INTO L (tbl, Height, RoofType, Cases, col, val)
SELECT t.tbl, k.h, r5.rt, p.c, vs.v || '-' || z.zone,
       (SELECT CASE WHEN n IS NULL THEN 'NA' ELSE printf('%.1f', 0.00256 * k.kz * 0.85 * vs.v * vs.v * n) END
        FROM (SELECT (SELECT n FROM net WHERE net.A = 10 AND net.c = p.c AND net.zone = z.zone AND net.fam =
                CASE WHEN t.tbl = 'CC_Part4' OR k.h > 60 THEN (CASE WHEN z.zone > '3' THEN 'highwall' ELSE 'high' END)
                     ELSE (CASE WHEN z.zone > '3' THEN 'wall' ELSE r5.fam END) END) AS n))
FROM (SELECT 'CC_Both_Pressure_ExpC' AS tbl UNION ALL SELECT 'CC_Part4') t, kz k, r5, p, vs,
     (SELECT column1 AS zone FROM (VALUES ('1'),('2'),('3'),('4'),('5'))) z
WHERE k.e = 'C';

-- Pivot L into the tables the code reads (value columns named as the code builds them).
CREATE TEMP TABLE keys(tbl TEXT, k TEXT);
INSERT INTO keys SELECT DISTINCT tbl, CASE
  WHEN tbl LIKE 'MWFRS_Wall%' OR tbl IN ('EAF', 'Lambda') THEN 'Height'
  WHEN tbl LIKE 'MWFRS_Roof%' THEN 'Height, Slope'
  WHEN tbl = 'CC_Part2' THEN 'RoofType, Slope, WindArea, Zone'
  ELSE 'Height, RoofType' END || CASE WHEN tbl IN ('EAF', 'Lambda') THEN '' ELSE ', Cases' END FROM L;
.headers off
.mode list
.output pivot.tmp
SELECT 'CREATE TABLE ' || tbl || ' AS SELECT ' || k || ', ' ||
       (SELECT group_concat(printf('max(CASE col WHEN %Q THEN val END) AS "%w"', col, col), ', ')
        FROM (SELECT DISTINCT col FROM L WHERE L.tbl = keys.tbl)) ||
       ' FROM L WHERE tbl = ' || quote(tbl) || ' GROUP BY ' || k || ';' FROM keys;
.output stdout
.read pivot.tmp

-- Figure 26.8-1: K1/(H/Lh) by exposure, gamma ("row"), mu upwind and downwind of the crest.
CREATE TABLE Kzt(HillShape TEXT, K1B TEXT, K1C TEXT, K1D TEXT, row TEXT, muUpwind TEXT, muDownwind TEXT);
INSERT INTO Kzt VALUES ('2-D Ridges','1.30','1.45','1.55','3','1.5','1.5'),
                       ('Escarpments','0.75','0.85','0.95','2.5','1.5','4'),
                       ('3-D Hills','0.95','1.05','1.15','4','1.5','1.5');
