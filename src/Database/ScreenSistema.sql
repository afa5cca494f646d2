-- RENLENO users, menu rights and log database (connection conecçaolog, database ScreenSistema)
CREATE TABLE [dbo].[USR_SOLRETOR2_T1001Utilizadores] ([IntT1001IdUtilizador] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [StrT1001Login] nvarchar(50), [StrT1001password] nvarchar(50), [StrT1001Utilizador] nvarchar(100), [IntT1001IDPerfil] int, [IntT1001IdEticadata] int, [Bln1001SuperUtilizador] bit, [Bln1001Administrador] bit, [Bln1001Formulas] bit, [Bln1001UtilizadorFormulas] bit, [Str1001email] nvarchar(100), [Str1001Lingua] nvarchar(50), [Str1001Telefone] nvarchar(50), [Str1001telemovel] nvarchar(50), [Str1001voipuser] nvarchar(50), [Str1001voippassword] nvarchar(50))
GO
CREATE TABLE [dbo].[USR_SOLRETOR2_T1002AcessosMenus] ([IntT1002IdAcesso] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [IntT1002IdPerfil] int, [Strt1002NomeMenu] nvarchar(100), [BitT1002activo] bit, [IntT1002Ordem] int)
GO
CREATE TABLE [dbo].[USR_SOLRETOR2_T000_Logs] ([IntT1000Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [StrT1000bd] nvarchar(50), [IntT1000IdUtilizador] int, [StrT1000Utilizador] nvarchar(50), [DtmT1000Data] datetime, [BitT1000Entrada] bit, [StrT1000Descricao] nvarchar(max), [BitT1000Erro] bit, [StrT1000Computador] nvarchar(100))
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1001Utilizadores] ([StrT1001Login], [StrT1001password], [StrT1001Utilizador], [IntT1001IDPerfil], [IntT1001IdEticadata], [Bln1001SuperUtilizador], [Bln1001Administrador], [Bln1001Formulas], [Bln1001UtilizadorFormulas], [Str1001email], [Str1001Lingua]) VALUES ('admin', 'admin', 'Administrador', 1, 0, 1, 1, 0, 0, 'admin@empresa.example', N'Português')
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T000_Logs] ([StrT1000bd], [IntT1000IdUtilizador], [StrT1000Utilizador], [DtmT1000Data], [BitT1000Entrada], [StrT1000Descricao], [BitT1000Erro]) VALUES ('RENLENO', 1, 'admin', '2024-01-01 00:00:00', 0, 'INSTALACAO', 0)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Administracao', 1, 1)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Adm_TestesDesenvolvimento', 1, 2)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'TestesDev_TreeView', 1, 3)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'TestesDev_EANUCC128', 1, 4)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'TestesDev_DataGrid', 1, 5)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Adm_Perfis_e_Acessos', 1, 6)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Adm_Gestao_de_Utilizadores', 1, 7)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Adm_AlterarPassword', 1, 8)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Adm_LogOff', 1, 9)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Adm_Exit', 1, 10)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'TabelasToolStripMenuItem1', 1, 11)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, N'ManutençãoTabelasToolStripMenuItem', 1, 12)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'ArtigosToolStripMenuItem', 1, 13)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Recepcao', 1, 14)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Rec_Entradas', 1, 15)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, N'Rec_Devoluçoes_Fornecedor', 1, 16)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Armazem', 1, 17)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Arm_ConsultaStocks', 1, 18)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Arm_TransferenciasArmazem', 1, 19)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'ToolStripMenuItem1', 1, 20)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Planeamento', 1, 21)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Plan_ProducaoExpedicao', 1, 22)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Producao', 1, 23)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Prod_Paletizacao', 1, 24)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Prod_Producao', 1, 25)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'ListasDeMateriaisToolStripMenuItem', 1, 26)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'VinagreiraToolStripMenuItem', 1, 27)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Expedicao', 1, 28)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Exp_Expedicao', 1, 29)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Qualidade', 1, 30)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'TabelasToolStripMenuItem', 1, 31)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'AnalisesToolStripMenuItem', 1, 32)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'TiposDeParametrosToolStripMenuItem', 1, 33)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'ParametrosToolStripMenuItem', 1, 34)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'GruposDeArtigosToolStripMenuItem', 1, 35)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, N'EspecificaçõesFQToolStripMenuItem', 1, 36)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'TiposDeProdutoToolStripMenuItem', 1, 37)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'ValidaToolStripMenuItem', 1, 38)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'ConformidadesToolStripMenuItem', 1, 39)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'LaboratorioToolStripMenuItem', 1, 40)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'AnalisesFQToolStripMenuItem', 1, 41)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, N'ManutençãoToolStripMenuItem', 1, 42)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, N'AlteraçãoValidadesToolStripMenuItem', 1, 43)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Utilitarios', 1, 44)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Util_Calculadora', 1, 45)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Util_X64', 1, 46)
GO
INSERT INTO [dbo].[USR_SOLRETOR2_T1002AcessosMenus] (IntT1002IdPerfil, Strt1002NomeMenu, BitT1002activo, IntT1002Ordem) VALUES (1, 'Util_SelectImpressora', 1, 47)
GO
