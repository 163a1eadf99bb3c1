-- The shipped database arquivos/arfloterias.arfl at version 0 (dVersaoBD empty): the migrations of
-- mdAtualizacaoBD bring it to the current version at the first start.
-- The build (CriarBD) runs each statement through MileLio.BancoDados as the program does: every value is stored
-- encrypted, except those of the columns marked * (the ids), which are stored as plain integers.
CREATE TABLE [4_confs] (id_4_confs INTEGER PRIMARY KEY, status TEXT, dVersaoBD TEXT, dDH TEXT,
  dCodigoX TEXT, dCodigoPC TEXT, dCodigoA TEXT, dCodigoB TEXT, dCodigoAL TEXT);
CREATE TABLE [1_loterias] (id_1_loterias INTEGER PRIMARY KEY, status TEXT, dtcad TEXT, dDescricao TEXT, dPrefixo TEXT,
  dValorAposta TEXT, dQtdNumeros TEXT, dQtdMarcar TEXT, dMaxPremio TEXT, dMinPremio TEXT, dAtivo TEXT, dPE TEXT);
CREATE TABLE [4_volantes] (id_4_volantes INTEGER PRIMARY KEY, dtcad TEXT, status TEXT, dDescricao TEXT, dPrefixo TEXT,
  dQuadrosVolante TEXT, dMPJogo TEXT, dMPLX TEXT, dMP01 TEXT, dMP02 TEXT, dMP03 TEXT, dMP04 TEXT, dMP05 TEXT, dMP06 TEXT,
  dMP07 TEXT, dMP08 TEXT, dMP09 TEXT, dMP10 TEXT, dMP11 TEXT, dMP12 TEXT, dNumeroAA TEXT, dNumeroAB TEXT, dNumeroBA TEXT,
  dDifNumL TEXT, dDifNumC TEXT, dNumeroAA2 TEXT, dNumeroAA3 TEXT, dNumeroAA4 TEXT, dQM TEXT, dQV TEXT, dOrdemLinha TEXT,
  dNumeroAAE TEXT, dNumeroABE TEXT, dNumeroBAE TEXT, dQtdLinhasE TEXT, dQtdColE TEXT, dTamCartao TEXT, dQtdCV TEXT);

-- Factory state of the licence fields (unregistered: trial with ads); dVersaoBD and dDH stay empty.
INSERT INTO [4_confs] (*id_4_confs, status, dCodigoX, dCodigoPC, dCodigoA, dCodigoB, dCodigoAL) VALUES (1, '1', 'confiG', 'Kg==', 'Kg==', 'Kg==', 'Kg==');

INSERT INTO [1_loterias] (*id_1_loterias, status, dtcad, dDescricao, dPrefixo, dValorAposta, dQtdNumeros, dQtdMarcar, dMaxPremio, dMinPremio, dAtivo) VALUES (1, '1', '01/01/2010 00:00:00', 'Lotofácil', 'lf', '2,50', '25', '15', '15', '11', '1');
INSERT INTO [1_loterias] (*id_1_loterias, status, dtcad, dDescricao, dPrefixo, dValorAposta, dQtdNumeros, dQtdMarcar, dMaxPremio, dMinPremio, dAtivo) VALUES (2, '1', '01/01/2010 00:00:00', 'Mega Sena', 'ms', '4,50', '60', '6', '6', '4', '0');
INSERT INTO [1_loterias] (*id_1_loterias, status, dtcad, dDescricao, dPrefixo, dValorAposta, dQtdNumeros, dQtdMarcar, dMaxPremio, dMinPremio, dAtivo) VALUES (3, '1', '01/01/2010 00:00:00', 'Quina', 'qn', '2,00', '80', '5', '5', '2', '0');
INSERT INTO [1_loterias] (*id_1_loterias, status, dtcad, dDescricao, dPrefixo, dValorAposta, dQtdNumeros, dQtdMarcar, dMaxPremio, dMinPremio, dAtivo) VALUES (4, '1', '01/01/2010 00:00:00', 'Lotomania', 'lm', '2,50', '100', '50', '20', '15', '0');
INSERT INTO [1_loterias] (*id_1_loterias, status, dtcad, dDescricao, dPrefixo, dValorAposta, dQtdNumeros, dQtdMarcar, dMaxPremio, dMinPremio, dAtivo) VALUES (5, '1', '01/01/2010 00:00:00', 'Dupla Sena - 1º Sorteio', 'ds', '2,50', '50', '6', '6', '3', '0');
INSERT INTO [1_loterias] (*id_1_loterias, status, dtcad, dDescricao, dPrefixo, dValorAposta, dQtdNumeros, dQtdMarcar, dMaxPremio, dMinPremio, dAtivo) VALUES (6, '1', '01/01/2010 00:00:00', 'Dupla Sena - 2º Sorteio', 'ds', '2,50', '50', '6', '6', '3', '0');
INSERT INTO [1_loterias] (*id_1_loterias, status, dtcad, dDescricao, dPrefixo, dValorAposta, dQtdNumeros, dQtdMarcar, dMaxPremio, dMinPremio, dAtivo) VALUES (7, '1', '01/01/2010 00:00:00', 'Timemania', 'tm', '3,00', '80', '10', '7', '3', '0');

INSERT INTO [4_volantes] (*id_4_volantes, status, dtcad, dDescricao, dPrefixo) VALUES (1, '1', '01/01/2010 00:00:00', 'Lotofácil', 'lf');
INSERT INTO [4_volantes] (*id_4_volantes, status, dtcad, dDescricao, dPrefixo) VALUES (2, '1', '01/01/2010 00:00:00', 'Mega Sena', 'ms');
INSERT INTO [4_volantes] (*id_4_volantes, status, dtcad, dDescricao, dPrefixo) VALUES (3, '1', '01/01/2010 00:00:00', 'Quina', 'qn');
INSERT INTO [4_volantes] (*id_4_volantes, status, dtcad, dDescricao, dPrefixo) VALUES (4, '1', '01/01/2010 00:00:00', 'Lotomania', 'lm');
INSERT INTO [4_volantes] (*id_4_volantes, status, dtcad, dDescricao, dPrefixo) VALUES (5, '1', '01/01/2010 00:00:00', 'Dupla Sena', 'ds');
INSERT INTO [4_volantes] (*id_4_volantes, status, dtcad, dDescricao, dPrefixo) VALUES (6, '1', '01/01/2010 00:00:00', 'Timemania', 'tm');
