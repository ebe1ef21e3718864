-- Località: province (UNI 10349: dati mensili, irradianza del mese di massima insolazione Ims [W/m²],
-- escursione termica giornaliera di luglio [K]; latitudine [°N]) e comuni (DPR 412/93, Allegato A:
-- gradi giorno e zona climatica). Te [°C] e pressione parziale di vapore Pe [Pa] medie mensili.
CREATE TABLE province (sigla TEXT PRIMARY KEY, prov TEXT, regione TEXT, lat REAL, Ims REAL, escursione REAL);
CREATE TABLE comuni (sigla TEXT, comune TEXT, GG INTEGER, zc TEXT);
CREATE TABLE mesi (sigla TEXT, mese INTEGER, Te REAL, Pe REAL);
INSERT INTO province VALUES
 ('AG','Agrigento','SICILIA',37.31,318,8),
 ('NA','Napoli','CAMPANIA',40.85,302,9),
 ('RM','Roma','LAZIO',41.89,305,11),
 ('BO','Bologna','EMILIA',44.49,285,12),
 ('TO','Torino','PIEMONTE',45.07,274,11),
 ('MI','Milano','LOMBARDIA',45.47,278,11);
INSERT INTO comuni VALUES
 ('AG','Agrigento',729,'B'),('AG','Lampedusa e Linosa',568,'A'),('AG','Porto Empedocle',565,'A'),
 ('NA','Napoli',1034,'C'),('RM','Roma',1415,'D'),('BO','Bologna',2259,'E'),
 ('TO','Torino',2617,'E'),('TO','Sestriere',5165,'F'),('MI','Milano',2404,'E');
INSERT INTO mesi VALUES
 ('AG',1,11.6,1060),('AG',2,11.8,1060),('AG',3,13.2,1150),('AG',4,15.5,1330),('AG',5,18.9,1620),('AG',6,22.8,2010),
 ('AG',7,25.7,2340),('AG',8,26.2,2430),('AG',9,24.1,2240),('AG',10,20.2,1860),('AG',11,16.3,1480),('AG',12,13.1,1190),
 ('NA',1,9.9,960),('NA',2,10.4,990),('NA',3,12.3,1100),('NA',4,15.0,1300),('NA',5,18.7,1620),('NA',6,22.6,2000),
 ('NA',7,25.3,2250),('NA',8,25.4,2290),('NA',9,23.0,2060),('NA',10,18.7,1700),('NA',11,14.5,1300),('NA',12,11.4,1050),
 ('RM',1,7.6,880),('RM',2,8.7,910),('RM',3,11.0,1030),('RM',4,14.0,1220),('RM',5,17.8,1530),('RM',6,21.9,1880),
 ('RM',7,24.9,2130),('RM',8,24.6,2180),('RM',9,22.0,1970),('RM',10,17.3,1600),('RM',11,12.3,1210),('RM',12,8.8,970),
 ('BO',1,2.1,630),('BO',2,4.6,680),('BO',3,9.4,830),('BO',4,14.2,1070),('BO',5,18.2,1420),('BO',6,22.9,1790),
 ('BO',7,25.4,2000),('BO',8,24.9,2030),('BO',9,21.2,1780),('BO',10,14.9,1350),('BO',11,8.7,930),('BO',12,3.5,710),
 ('TO',1,0.4,520),('TO',2,3.2,570),('TO',3,8.2,740),('TO',4,12.5,980),('TO',5,16.4,1320),('TO',6,20.7,1700),
 ('TO',7,23.3,1950),('TO',8,22.6,1960),('TO',9,19.1,1660),('TO',10,12.9,1190),('TO',11,6.8,800),('TO',12,1.9,600),
 ('MI',1,1.7,600),('MI',2,4.2,640),('MI',3,9.2,790),('MI',4,14.0,1040),('MI',5,17.9,1390),('MI',6,22.5,1790),
 ('MI',7,25.1,2050),('MI',8,24.1,2060),('MI',9,20.4,1770),('MI',10,14.0,1330),('MI',11,7.9,900),('MI',12,3.1,680);
