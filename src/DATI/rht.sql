-- Materials archive (DATI\rht.mdb). Values of UNI EN ISO 10456 (design values), UNI 10351
-- (insulations) and UNI 10355 (clay masonry and floors: surface mass and thermal resistance of
-- the element at the listed thickness). Text compares ignoring case, as Jet does.
CREATE TABLE materiali (ind INTEGER, cat TEXT COLLATE NOCASE, nome TEXT COLLATE NOCASE, spessore DOUBLE, rho DOUBLE, lambda DOUBLE, massaSup DOUBLE, R DOUBLE, C DOUBLE, mu DOUBLE);
CREATE TABLE sdvar (IDmat INTEGER DEFAULT 0, ur DOUBLE DEFAULT 0, sd DOUBLE DEFAULT 0);
CREATE TABLE vociCap (nome TEXT COLLATE NOCASE, cat TEXT COLLATE NOCASE, par1 TEXT, par2 TEXT, par3 TEXT, par4 TEXT, par5 TEXT, par6 TEXT, materiale TEXT, FilmMicroporoso TEXT, MassaAreica TEXT, ResistenzaStrappoL TEXT, ResistenzaStrappoT TEXT, ValoreSd TEXT, ClasseImpermeab TEXT, ColonnaAcqua TEXT, ReazioneFuoco TEXT, ResistenzaRaggiUV TEXT, ClasseUNI11470 TEXT);

-- ind, cat, nome, spessore [m], rho [kg/m3], lambda [W/mK], massaSup [kg/m2], R [m2K/W], C [J/kgK, turned into kcal/kgK below], mu
INSERT INTO materiali (ind, cat, nome, spessore, rho, lambda, massaSup, R, C, mu) VALUES
(1, 'CLS', 'Calcestruzzo armato (1% acciaio)', 0.20, 2300, 2.3, NULL, NULL, 1000, 130),
(2, 'CLS', 'Calcestruzzo di media densità', 0.10, 2000, 1.35, NULL, NULL, 1000, 100),
(3, 'CLS', 'Calcestruzzo ad alta densità', 0.20, 2400, 2.0, NULL, NULL, 1000, 130),
(4, 'CLS', 'Calcestruzzo cellulare autoclavato', 0.25, 500, 0.14, NULL, NULL, 1000, 10),
(1, 'IMP', 'Membrana bituminosa', 0.004, 1100, 0.23, NULL, NULL, 1000, 50000),
(2, 'IMP', 'Asfalto', 0.01, 2100, 0.70, NULL, NULL, 1000, 50000),
(3, 'IMP', 'Barriera al vapore in polietilene', 0.0002, 920, 0.33, NULL, NULL, 2200, 100000),
(4, 'IMP', 'Telo traspirante sottotegola', 0.0005, 280, 0.22, NULL, NULL, 1800, 40),
(5, 'IMP', 'Freno al vapore igrovariabile in poliammide', 0.00005, 1150, 0.25, NULL, NULL, 1600, -1),
(6, 'IMP', 'Membrana riflettente REFLEX alluminizzata', 0.0004, 900, 0.20, NULL, NULL, 1700, 500000),
(1, 'INT', 'Intonaco di calce e sabbia', 0.015, 1600, 0.80, NULL, NULL, 1000, 10),
(2, 'INT', 'Intonaco di cemento e sabbia', 0.02, 1800, 1.00, NULL, NULL, 1000, 10),
(3, 'INT', 'Intonaco di gesso', 0.015, 1000, 0.40, NULL, NULL, 1000, 10),
(4, 'INT', 'Intonaco isolante di gesso', 0.03, 600, 0.18, NULL, NULL, 1000, 10),
(5, 'INT', 'Lastra in cartongesso', 0.0125, 900, 0.25, NULL, NULL, 1000, 10),
(1, 'ISO', 'Polistirene espanso sinterizzato (EPS)', 0.05, 20, 0.037, NULL, NULL, 1450, 60),
(2, 'ISO', 'Polistirene espanso estruso (XPS)', 0.05, 35, 0.035, NULL, NULL, 1450, 150),
(3, 'ISO', 'Pannello in lana di roccia', 0.06, 100, 0.038, NULL, NULL, 1030, 1),
(4, 'ISO', 'Feltro in lana di vetro', 0.08, 15, 0.040, NULL, NULL, 1030, 1),
(5, 'ISO', 'Poliuretano espanso (PUR)', 0.04, 35, 0.028, NULL, NULL, 1400, 60),
(6, 'ISO', 'Sughero espanso', 0.04, 110, 0.040, NULL, NULL, 1500, 10),
(7, 'ISO', 'Pannello in fibra di legno', 0.04, 160, 0.040, NULL, NULL, 2100, 5),
(1, 'LEG', 'Legno di conifera (abete)', 0.025, 450, 0.12, NULL, NULL, 1600, 50),
(2, 'LEG', 'Legno di latifoglia (rovere)', 0.02, 700, 0.18, NULL, NULL, 1600, 200),
(3, 'LEG', 'Pannello di compensato', 0.015, 500, 0.13, NULL, NULL, 1600, 200),
(4, 'LEG', 'Pannello OSB', 0.015, 650, 0.13, NULL, NULL, 1700, 50),
(5, 'LEG', 'Pannello di particelle (truciolare)', 0.018, 600, 0.14, NULL, NULL, 1700, 50),
(6, 'LEG', 'Pannello di fibre MDF', 0.018, 800, 0.18, NULL, NULL, 1700, 30),
(1, 'MET', 'Acciaio', 0.002, 7800, 50, NULL, NULL, 450, 1000000),
(2, 'MET', 'Acciaio inossidabile', 0.001, 7900, 17, NULL, NULL, 500, 1000000),
(3, 'MET', 'Alluminio (leghe)', 0.001, 2800, 160, NULL, NULL, 880, 1000000),
(4, 'MET', 'Rame', 0.001, 8900, 380, NULL, NULL, 380, 1000000),
(5, 'MET', 'Zinco', 0.001, 7200, 110, NULL, NULL, 380, 1000000),
(6, 'MET', 'Piombo', 0.002, 11300, 35, NULL, NULL, 130, 1000000),
(1, 'MUR', 'Parete in mattoni forati da 8 cm', 0.08, NULL, NULL, 70, 0.20, 840, 7),
(2, 'MUR', 'Parete in mattoni forati da 12 cm', 0.12, NULL, NULL, 95, 0.31, 840, 7),
(3, 'MUR', 'Parete in mattoni semipieni da 12 cm', 0.12, NULL, NULL, 190, 0.22, 840, 7),
(4, 'MUR', 'Parete in mattoni pieni da 12 cm', 0.12, NULL, NULL, 216, 0.15, 840, 7),
(5, 'MUR', 'Muratura in blocchi semipieni da 25 cm', 0.25, NULL, NULL, 300, 0.50, 840, 7),
(6, 'MUR', 'Muratura in blocchi di laterizio alleggerito da 30 cm', 0.30, NULL, NULL, 270, 1.10, 840, 7),
(97, 'MUR', 'Copertura discontinua (coppi o tegole)', 0.02, NULL, NULL, 40, 0.02, 800, 40),
(1, 'PLA', 'Cloruro di polivinile (PVC)', 0.002, 1390, 0.17, NULL, NULL, 900, 50000),
(2, 'PLA', 'Polietilene ad alta densità', 0.002, 980, 0.50, NULL, NULL, 1800, 100000),
(3, 'PLA', 'Polietilene a bassa densità', 0.002, 920, 0.33, NULL, NULL, 2200, 100000),
(4, 'PLA', 'Policarbonato', 0.004, 1200, 0.20, NULL, NULL, 1200, 5000),
(5, 'PLA', 'Pavimento in gomma', 0.004, 1200, 0.17, NULL, NULL, 1400, 10000),
(1, 'ROC', 'Granito', 0.03, 2600, 2.8, NULL, NULL, 1000, 10000),
(2, 'ROC', 'Marmo', 0.02, 2800, 3.5, NULL, NULL, 1000, 10000),
(3, 'ROC', 'Arenaria', 0.30, 2600, 2.3, NULL, NULL, 1000, 40),
(4, 'ROC', 'Pietra calcarea tenera', 0.30, 1800, 1.1, NULL, NULL, 1000, 40),
(5, 'ROC', 'Pietra calcarea dura', 0.30, 2200, 1.7, NULL, NULL, 1000, 200),
(6, 'ROC', 'Tufo (pietra sedimentaria leggera)', 0.30, 1500, 0.85, NULL, NULL, 1000, 30),
(7, 'ROC', 'Ardesia', 0.01, 2400, 2.2, NULL, NULL, 1000, 1000),
(1, 'SOL', 'Solaio in laterocemento 12+4', 0.16, NULL, NULL, 220, 0.27, 880, 7),
(2, 'SOL', 'Solaio in laterocemento 16+4', 0.20, NULL, NULL, 260, 0.30, 880, 7),
(3, 'SOL', 'Solaio in laterocemento 20+4', 0.24, NULL, NULL, 300, 0.33, 880, 7),
(4, 'SOL', 'Solaio in laterocemento 24+4', 0.28, NULL, NULL, 340, 0.37, 880, 7),
(1, 'VAR', 'Piastrelle in ceramica (gres)', 0.01, 2300, 1.3, NULL, NULL, 840, 1000000),
(2, 'VAR', 'Vetro sodocalcico', 0.004, 2500, 1.0, NULL, NULL, 750, 1000000),
(3, 'VAR', 'Linoleum', 0.003, 1200, 0.17, NULL, NULL, 1400, 1000),
(4, 'VAR', 'Moquette', 0.008, 200, 0.06, NULL, NULL, 1300, 5),
(5, 'VAR', 'Sabbia e ghiaia', 0.10, 1950, 2.0, NULL, NULL, 1045, 50),
(6, 'VAR', 'Terreno argilloso', 0.50, 1500, 1.5, NULL, NULL, 2085, 50),
(7, 'VAR', 'Tegole in laterizio', 0.015, 2000, 1.0, NULL, NULL, 800, 40),
(1, 'INA', 'Intercapedine d''aria non ventilata', 0.03, 1.23, 0.025, 0.037, 0.18, 1008, 1),
(2, 'INA', 'Intercapedine d''aria debolmente ventilata', 0.03, 1.23, 0.025, 0.037, 0.09, 1008, 1),
(3, 'INA', 'Camera d''aria fortemente ventilata', 0.05, 1.23, 0.025, 0.062, 0, 1008, 1);

-- Blocks and floors are listed by surface mass and resistance; rho and lambda are their
-- equivalents at the listed thickness (as frmArch computes for user blocks).
UPDATE materiali SET rho = massaSup / spessore, lambda = spessore / R WHERE cat IN ('MUR', 'SOL');
UPDATE materiali SET massaSup = rho * spessore, R = spessore / lambda WHERE cat NOT IN ('MUR', 'SOL', 'INA');
-- The archive keeps the specific heat in kcal/kgK.
UPDATE materiali SET C = C / 4184.0;

-- sd [m] of the humidity-variable vapour retarder (IMP 5) against the relative humidity ur [%].
INSERT INTO sdvar (IDmat, ur, sd) VALUES (5, 25, 4.4), (5, 45, 2.5), (5, 60, 1.0), (5, 72, 0.4), (5, 80, 0.2), (5, 90, 0.1);

INSERT INTO vociCap (nome, cat, par1, par2, par3, materiale, FilmMicroporoso, MassaAreica, ResistenzaStrappoL, ResistenzaStrappoT, ValoreSd, ClasseImpermeab, ColonnaAcqua, ReazioneFuoco, ResistenzaRaggiUV, ClasseUNI11470) VALUES
('Telo traspirante sottotegola', 'IMP',
 'Fornitura e posa in opera di telo traspirante impermeabile all''acqua e permeabile al vapore, posato sotto il manto di copertura discontinuo, a secco, con sormonti di almeno 10 cm nel senso della pendenza.',
 'Il telo sarà fissato alla struttura con graffe in acciaio zincato e i sormonti saranno sigillati con nastro adesivo compatibile; i raccordi con camini, lucernari e pareti saranno risvoltati per almeno 15 cm.',
 'Il telo deve rispondere alla norma UNI EN 13859-1 e avere le caratteristiche seguenti.',
 'Tessuto non tessuto in polipropilene accoppiato a film', 'Sì', '140 g/m²', '250 N/5 cm', '180 N/5 cm', '0,02 m', 'W1 (UNI EN 1928)', '> 200 cm', 'E (UNI EN 13501-1)', '3 mesi', 'R2'),
('Membrana riflettente REFLEX alluminizzata', 'IMP',
 'Fornitura e posa in opera di membrana riflettente con strato di alluminio rivolto verso un''intercapedine d''aria non ventilata di almeno 2 cm, posata a secco con sormonti di 10 cm sigillati con nastro alluminizzato.',
 'La membrana svolge anche la funzione di barriera al vapore e va posata continua sul lato caldo dell''isolante.',
 NULL,
 'Film di polietilene alluminizzato rinforzato con rete', 'No', '180 g/m²', '300 N/5 cm', '280 N/5 cm', '200 m', 'W1 (UNI EN 1928)', NULL, 'E (UNI EN 13501-1)', NULL, NULL);
INSERT INTO vociCap (nome, cat, par1, par2) VALUES
('Pannello in lana di roccia', 'ISO',
 'Fornitura e posa in opera di isolamento termico in pannelli di lana di roccia a fibre orientate, marcati CE secondo UNI EN 13162, di densità 100 kg/m³, conduttività termica dichiarata 0,036 W/mK, reazione al fuoco Euroclasse A1.',
 'I pannelli saranno posati a giunti sfalsati e accostati, fissati meccanicamente con tasselli a fungo in numero non inferiore a 5 per m².');
