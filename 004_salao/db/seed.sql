-- First rows a fresh install needs to start and log in (load after schema.sql).
-- usuario: the login user admin, password admin (Form2 compares usuario and senha as plain
-- text); every permission flag is '1', the value the menu handlers test for.
INSERT INTO usuario (id, usuario, senha, agendamento, financeiro, cadastro, permissoes, despesas,
  contas, finalagenda, caixa, consultas, cancela, consulta, fidelidade)
VALUES (1, 'admin', 'admin', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1', '1');

-- logo: Form1 loads imagem into tablogo; reports take Rows(0)(0) as their logo. A blank 1x1 PNG.
INSERT INTO logo (imagem) VALUES (0x89504e470d0a1a0a0000000d4948445200000001000000010802000000907753de0000000c49444154789c63f8ffff3f0005fe02fe0def46b80000000049454e44ae426082);

-- atualiza: the settings row (id 1) read by Form1.carregaForm and updated by id='1'. Counters
-- start at 0; voice (fala) and proximity alerts off; agenda refresh every 3 minutes (the
-- code's own fallback), late marking 10 minutes ahead.
INSERT INTO atualiza (id, fala, proximidade, carregavarprofissional, carregavarcliente,
  carregavarservico, carregavarcategoria, carregasegundafeira, carregatercafeira,
  carregaquartafeira, carregaquintafeira, carregasextafeira, carregasabado, carregadomingo,
  carregaformpag, carregavarprodutoestoque, carregacentrodecusto, carregagrupoestoque,
  carregaajudante, numero, minutos, autobaixa, cidade, estado, atualizaagenda, modo, cadproduto)
VALUES (1, 'N', 'N', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0',
  '0', '0', '10', 'N', '', '', '3', '', '0');

-- avatar: the pictures a professional can take (FUNCIONÁRIOS, avatar); nome is the file the
-- program loads from the web back end's sistema/icones/, livre 'true' until one is taken.
INSERT INTO avatar (idavatar, nome, livre) VALUES (1, 'boneco1.png', 'true'), (2, 'boneco2.png', 'true'),
  (3, 'boneco3.png', 'true'), (4, 'boneco4.png', 'true'), (5, 'boneco5.png', 'true'), (6, 'boneco6.png', 'true');
