-- Stand-in example data for the start command: one company, four suppliers with valid tax codes,
-- payees of both kinds (1 professionals, 2 agents) and their payments of 2014 and 2015.
INSERT INTO tabanaz (codditt, tb_azrags1, tb_azrags2, tb_azcodf, tb_azpiva, tb_azpersfg, tb_azindir, tb_azcap, tb_azcitta, tb_azprov, tb_azcodcomu, tb_aztel, tb_azemail, tb_azcodatt)
VALUES ('PROVA', 'ESEMPIO SRL', '', '01234567897', '01234567897', 'G', 'VIA ROMA 1', '20100', 'MILANO', 'MI', 'F205', '0212345678', 'amministrazione@esempio.test', '620100');

INSERT INTO anagra (codditt, an_conto, an_descr1, an_persfg, an_cognome, an_nome, an_codfis, an_pariva, an_sesso, an_datnasc, an_citnasc, an_pronasc, an_indir, an_cap, an_citta, an_prov, an_codcomu, an_contatt, an_email) VALUES
('PROVA', 40010001, 'ROSSI MARIO', 'F', 'ROSSI', 'MARIO', 'RSSMRA70A01H501S', '12345678903', 'M', '1970-01-01', 'ROMA', 'RM', 'VIA VERDI 2', '00100', 'ROMA', 'RM', 'H501', 'R001', 'rossi@esempio.test'),
('PROVA', 40010002, 'BIANCHI LAURA', 'F', 'BIANCHI', 'LAURA', 'BNCLRA75B42F205N', '', 'F', '1975-02-02', 'MILANO', 'MI', 'VIA DANTE 3', '20100', 'MILANO', 'MI', 'F205', 'B002', 'bianchi@esempio.test'),
('PROVA', 40010003, 'VERDI GIUSEPPE', 'F', 'VERDI', 'GIUSEPPE', 'VRDGPP65C10L219T', '', 'M', '1965-03-10', 'TORINO', 'TO', 'CORSO FRANCIA 4', '10100', 'TORINO', 'TO', 'L219', 'V003', 'verdi@esempio.test'),
('PROVA', 40010004, 'NERI PAOLA', 'F', 'NERI', 'PAOLA', 'NREPLA80D15A944J', '', 'F', '1980-04-15', 'BOLOGNA', 'BO', 'VIA EMILIA 5', '40100', 'BOLOGNA', 'BO', 'A944', 'N004', 'neri@esempio.test');

INSERT INTO d7percip (codditt, pe_conto, pe_7tipo, pe_causale) VALUES
('PROVA', 40010001, 1, 'A'),
('PROVA', 40010002, 1, 'A'),
('PROVA', 40010003, 2, 'Q'),
('PROVA', 40010004, 2, 'R');

INSERT INTO tabcrit (codditt, tb_codcrit, tb_descrit, tb_caus770) VALUES
('PROVA', 1, 'PROFESSIONISTI 20%', 'A'),
('PROVA', 2, 'AGENTI MONOMANDATARI', 'Q'),
('PROVA', 3, 'AGENTI PLURIMANDATARI', 'R');

INSERT INTO pagcomp (codditt, rtp_progr, rtp_numrata, rt_conto, rt_codcrit, rt_numdoc, rt_alfdoc, rt_datdoc, rtp_tipomov, rtp_datpag, rtp_imppag, rtp_7annoc, rtp_lordocorr, rtp_compens, rtp_nonsogg, rtp_7noncon, rtp_7quopro, rtp_impritenut, rtp_prritendit, rtp_prritenper) VALUES
('PROVA', 1, 1, 40010001, 1, 11, '', '2014-02-10', '', '2014-03-10', 800.00, 2014, 1000.00, 1000.00, 0, 0, 0, 200.00, 0, 0),
('PROVA', 2, 1, 40010001, 1, 25, '', '2014-06-05', '', '2014-07-01', 1600.00, 2014, 2000.00, 2000.00, 0, 0, 0, 400.00, 0, 0),
('PROVA', 3, 1, 40010002, 1, 7, '', '2014-09-01', '', '2014-09-30', 1200.00, 2014, 1500.00, 1500.00, 0, 0, 0, 300.00, 0, 0),
('PROVA', 4, 1, 40010003, 2, 3, 'A', '2014-04-01', '', '2014-05-02', 1907.75, 2014, 2000.00, 2000.00, 0, 0, 0, 92.25, 0, 0),
('PROVA', 5, 1, 40010001, 1, 4, '', '2015-01-20', '', '2015-02-15', 2400.00, 2015, 3000.00, 3000.00, 0, 0, 0, 600.00, 0, 0),
('PROVA', 6, 1, 40010002, 1, 9, '', '2015-03-03', '', '2015-04-01', 500.00, 2015, 700.00, 625.00, 75.00, 0, 0, 125.00, 0, 0),
('PROVA', 7, 1, 40010003, 2, 12, 'A', '2015-05-05', '', '2015-06-01', 2861.63, 2015, 3000.00, 3000.00, 0, 0, 0, 138.37, 0, 0),
('PROVA', 8, 1, 40010004, 3, 1, 'B', '2015-07-07', '', '2015-08-03', 953.88, 2015, 1000.00, 1000.00, 0, 0, 0, 46.12, 0, 0),
('PROVA', 9, 1, 40010004, 3, 2, 'B', '2015-09-09', 'N', '2015-10-01', 500.00, 2015, 500.00, 500.00, 0, 0, 0, 0, 0, 0);
