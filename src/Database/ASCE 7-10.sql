-- ASCE 7-10 C&C external pressure coefficients GCp (see Tables.sql for how they are used):
-- fam, zone, GCp+ at 10 sq ft, GCp+ at area posA, posA, GCp- at 10 sq ft, GCp- at negA, negA.
-- wall: Figure 30.4-1; flat: Figure 30.4-2A (theta <= 7); gable: Figure 30.4-2B (7 < theta <= 27);
-- steep: Figure 30.4-2C (27 < theta <= 45); mono: Figure 30.4-5A (3 < theta <= 10);
-- high, highwall: Figure 30.6-1 (h > 60 ft, roof theta <= 10, no positive roof value).
-- mono, high, highwall serve only the 10 sq ft tables, so only their 10 sq ft value is given.
CREATE TEMP TABLE cc(fam TEXT, zone TEXT, pos10 REAL, posE REAL, posA REAL, neg10 REAL, negE REAL, negA REAL);
INSERT INTO cc VALUES
 ('wall','4',1.0,0.7,500,-1.1,-0.8,500),('wall','5',1.0,0.7,500,-1.4,-0.8,500),
 ('flat','1',0.3,0.2,100,-1.0,-0.9,100),('flat','2',0.3,0.2,100,-1.8,-1.1,100),('flat','3',0.3,0.2,100,-2.8,-1.1,100),
 ('gable','1',0.5,0.3,100,-0.9,-0.8,100),('gable','2',0.5,0.3,100,-1.7,-1.2,100),('gable','3',0.5,0.3,100,-2.6,-1.6,100),
 ('steep','1',0.9,0.8,100,-1.0,-0.8,100),('steep','2',0.9,0.8,100,-1.2,-1.0,100),('steep','3',0.9,0.8,100,-1.2,-1.0,100),
 ('mono','1',0.3,0.3,10,-1.1,-1.1,10),('mono','2',0.3,0.3,10,-1.3,-1.3,10),('mono','3',0.3,0.3,10,-1.8,-1.8,10),
 ('highwall','4',0.9,0.9,10,-0.9,-0.9,10),('highwall','5',0.9,0.9,10,-1.8,-1.8,10),
 ('high','1',NULL,NULL,10,-1.4,-1.4,10),('high','2',NULL,NULL,10,-2.3,-2.3,10),('high','3',NULL,NULL,10,-3.2,-3.2,10);
