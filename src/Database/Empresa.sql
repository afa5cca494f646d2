-- RENLENO business database (connection conecçao): program tables, ERP stand-in tables, views
CREATE TABLE [dbo].[USR_Solretor2_M2001_MovimentosEntrada_Cab] ([intM2001Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2001NumDocumentoInterno] int, [intM2001IdTipoDocumentoInterno] int, [strM2001TipoDocumentoExterno] nvarchar(50), [intM2001NumDocumentoExterno] int, [StrM2001CodFornecedor] nvarchar(50), [dtmM2001DataMovimento] datetime, [strM2001Utilizador] nvarchar(50), [strM2001Matricula] nvarchar(50), [dtmM2001DataRegisto] datetime, [intM2001TipoDepartamento] int, [bitM2001IntegradoEti] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2002_MovimentosEntrada_Lin] ([intM2002IdMovimentoLin] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2002IdMovimentoCab] int, [strM2002CodArmazem] nvarchar(50), [intM2002NumLinha] int, [intM2002IdEncLin] int, [intM2002NumEncomenda] int, [strM2002SSCC] nvarchar(50), [strM2002LoteFornecedor] nvarchar(50), [strM2002LoteInterno] nvarchar(50), [intM2002IdLoteInterno] int, [fltM2002Quantidade] float, [dtmM2002DataRegisto] datetime, [strM2002User] nvarchar(50), [strM2002CodArtigo] nvarchar(50), [dtmM2002DataAlteracao] datetime, [StrM2002UserAlteracao] nvarchar(50), [bitM2002Eliminado] bit, [bitM2002Integrado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2003_SSCC_Cab] ([intM2003IdCabSSCC] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strM2003ArtigoCodigo] nvarchar(50), [strM2003ArtigoDescricao] nvarchar(255), [intM2003ArtigoId] int, [dtmM2003DataMovimento] datetime, [strM2003IA_00_SSCC] nvarchar(50), [strM2003IA_01_GTIN] nvarchar(50), [strM2003IA_02_EAN] nvarchar(50), [strM2003IA_03_] nvarchar(50), [strM2003IA_04_] nvarchar(50), [strM2003IA_10_Lote] nvarchar(50), [strM2003IA_11_DataProducao] nvarchar(50), [dtmM2003IA_11_DataPesagem] datetime, [strM2003IA_13_DataEmbalagem] nvarchar(50), [strM2003IA_14_] nvarchar(50), [strM2003IA_15_DataMinimaValidade] nvarchar(50), [strM2003IA_16_] nvarchar(50), [strM2003IA_17_DataMaximaValidade] nvarchar(50), [strM2003IA_18_] nvarchar(50), [strM2003IA_18_DataPostura] nvarchar(50), [strM2003IA_19_] nvarchar(50), [strM2003IA_20_VarianteDoProduto] nvarchar(50), [strM2003IA_21_NumeroSerie] nvarchar(50), [strM2003IA_22_HIBCC] nvarchar(50), [strM2003IA_30_Quantidade] nvarchar(50), [strM2003IA_31_] nvarchar(50), [strM2003IA_32_] nvarchar(50), [strM2003IA_33_] nvarchar(50), [strM2003IA_34_] nvarchar(50), [strM2003IA_35_] nvarchar(50), [strM2003IA_36_] nvarchar(50), [strM2003IA_37_QtdNumeroUnidades] nvarchar(50), [strM2003IA_41_] nvarchar(50), [strM2003IA_400_NumRequesicao] nvarchar(50), [strM2003IA_401_NumConsignacao] nvarchar(50), [strM2003IA_402_NumEncomenda] nvarchar(50), [strM2003IA_403_CodRota] nvarchar(50), [strM2003IA_422_PaisOrigem] nvarchar(50), [fltM2003QuantidadeInicial] float, [fltM2003QtdReservada] float, [fltM2003QtdActual] float, [fltM2003QuantidadeActual] float, [intM2003QtdEmUnidades] int, [intM2003QtdUnCx] int, [intM2003QtdAgrupamento] int, [intM2003CodLocalizacaoArmazem] int, [intM2003CodTipoMovimento] int, [fltM2003Peso] float, [dtmM2003DataRegisto] datetime, [strM2003User] nvarchar(50), [dtmM2003DataAlteracao] datetime, [strM2003UserAlteracao] nvarchar(50), [strM2003Modulo] nvarchar(50), [strM2003LinhaProducao] nvarchar(50), [strM2003TipoPalete] nvarchar(50), [strM2003EstadoPalete] nvarchar(50), [strM2003Natureza] nvarchar(50), [bitM2003SSCCMisto] bit, [bitM2003Eliminado] bit, [intM2003DocEntrySAP] int, [StrM2003DocumentoSAP] nvarchar(50), [intM2003DocumentoERP] int, [strM2003DocumentoERP] nvarchar(50), [strM2003CodAbate] nvarchar(50), [strCodArmazem] nvarchar(50), [StrM2003Localizacao] nvarchar(50), [dtmM2003DataHoraEntArmazem] datetime, [dtmM2003ValidadeLote] datetime, [dtmM2003Abertura] datetime, [Base] nvarchar(50), [Caixa] nvarchar(50), [Categoria] nvarchar(50), [Classe] nvarchar(50), [intBase] int, [intCaixa] int, [intCategoria] int, [intClasse] int, [intLoteId] int, [intProdutor] int, [intTipoOvo] int, [intPavilhao] int, [tipoProduto] int, [DestinoId] int, [maquina] int, [linhaProducao_Maquina] int, [dtm_DataPostura] datetime)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2004_SSCC_Lin] ([intM2004IdLinSSCC] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2003IdCabSSCC] int, [intM2004LineNum] int, [strM2003SSCCCab] nvarchar(50), [intM2004NumItem] int, [strM2004SSCCOrigem] nvarchar(50), [strM2004CodArtigo] nvarchar(50), [intM2004ArtigoId] int, [strM2004Lote] nvarchar(50), [fltM2004Quantidade] float, [dtmM2004DataRegisto] datetime, [strM2004User] nvarchar(50), [dtmM2004DataAlteracao] datetime, [strM2004UserAlteracao] nvarchar(50), [intM2004DocEntryERP] int, [strM2004DocumentoERP] nvarchar(50), [strM2004DocumentoSAP] nvarchar(50), [bitM2004Eliminado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2005_Lotes] ([intM2005IdLote] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strM2005Lote] nvarchar(50), [StrM2005CodArtigo] nvarchar(50), [dtmM2005DataValidadeMin] datetime, [dtmM2005DataValidadeMax] datetime, [dtmM2005DataRegisto] datetime, [strM2005User] nvarchar(50))
GO
CREATE TABLE [dbo].[USR_Solretor2_M2007_Lembretes] ([intM2007IdLembrete] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [IntM2007UserId] int, [strM2007User] nvarchar(50), [strM2007ToUser] nvarchar(50), [strM2007Tipo] nvarchar(50), [strM2007Titulo] nvarchar(255), [strM2007Lembrete] nvarchar(max), [dtmM2007DataLembrete] datetime, [dtmM2007DataRegisto] datetime, [bitM2007Concluido] bit, [bitM2007Lembrete] bit, [bitM2007email] bit, [bitM2007sms] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2010_MovimentosExpedicao_Cab] ([intM2010Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2010NumDocumentoInterno] int, [intM2010IdTipoDocumentoInterno] int, [strM2010TipoDocumentoExterno] nvarchar(50), [intM2010NumDocumentoExterno] int, [strM2010CodCliente] nvarchar(50), [intM2010IdDirecao] int, [dtmM2010DataMovimento] datetime, [strM2010Utilizador] nvarchar(50), [strM2010Matricula] nvarchar(50), [dtmM2010DataRegisto] datetime, [intM2010TipoDepartamento] int, [bitM2010IntegradoEti] bit, [bitM2010Eliminado] bit, [intM2010NumEncomenda] int)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2011_MovimentosExpedicao_Lin] ([intM2011Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2011IdMovimentoCab] int, [intM2011IdEncLin] int, [intM2011SSCCLinID] int, [intM2011NumLinha] int, [intM2011NumEncomenda] int, [strM2011SSCC] nvarchar(50), [strM2011LoteInterno] nvarchar(50), [fltM2011Quantidade] float, [dtmM2011DataRegisto] datetime, [strM2011User] nvarchar(50), [strM2011DocSAP] nvarchar(50), [bitM2011Bonus] bit, [bitM2011Integrado] bit, [bitM2011Eliminado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2010_MovExpConsignacao_Cab] ([intM2010Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2010NumDocumentoInterno] int, [intM2010IdTipoDocumentoInterno] int, [strM2010TipoDocumentoExterno] nvarchar(50), [intM2010NumDocumentoExterno] int, [strM2010CodCliente] nvarchar(50), [intM2010IdDirecao] int, [dtmM2010DataMovimento] datetime, [strM2010Utilizador] nvarchar(50), [strM2010Matricula] nvarchar(50), [dtmM2010DataRegisto] datetime, [bitM2010IntegradoEti] bit, [bitM2010Eliminado] bit, [intM2010NumEncomenda] int)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2010_MovExpConsignacao_Lin] ([intM2011Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2011IdMovimentoCab] int, [intM2011IdEncLin] int, [intM2011SSCCLinID] int, [intM2011NumLinha] int, [intM2011NumEncomenda] int, [strM2011SSCC] nvarchar(50), [strM2011LoteInterno] nvarchar(50), [fltM2011Quantidade] float, [dtmM2011DataRegisto] datetime, [strM2011User] nvarchar(50), [strM2011DocSAP] nvarchar(50), [bitM2011SSCCDividido] bit, [bitM2011Integrado] bit, [bitM2011Eliminado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2010_MovimentosDevolucao] ([intM2017Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strM2017CodCliente] nvarchar(50), [strM2017Obs] nvarchar(255), [strM2017SSCC] nvarchar(50), [strM2017CodArtigo] nvarchar(50), [strM2017Descricao] nvarchar(255), [strM2017Lote] nvarchar(50), [strM2017Validade] nvarchar(50), [fltM2017Qtd] float, [bitM2017NaoConforme] bit, [strM2017Armazem] nvarchar(50), [strM2017User] nvarchar(50), [dtmM2017DataRegisto] datetime)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2013_Inventarios_Cab] ([intM2013Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strM2013CodInventario] nvarchar(50), [strM2013Descricao] nvarchar(255), [strM2013Exercicio] nvarchar(50), [dtmM2013DataInventario] datetime, [bitM2013Fechado] bit, [bitM2013Eliminado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2014_Inventarios_Lin] ([intM2014Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2014IdCab] int, [strM2014SSCC] nvarchar(50), [fltM2014QtdActual] float, [strM2014User] nvarchar(50), [strM2014CodArmazem] nvarchar(50), [dtmM2014DataPicking] datetime, [bitSSCCEliminado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2018_MovimentosDevolucaoFornecedor] ([intM2018Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strM2018CodFornecedor] nvarchar(50), [strM2018Obs] nvarchar(255), [strM2018SSCC] nvarchar(50), [strM2018CodArtigo] nvarchar(50), [strM2018Descricao] nvarchar(255), [strM2018Lote] nvarchar(50), [fltM2018Qtd] float, [bitM2018NaoConforme] bit, [strM2018CodArmazem] nvarchar(50), [strM2018User] nvarchar(50), [dtmM2018DataRegisto] datetime, [StrM2018CodMotivoDev] nvarchar(50), [dtmM2018DataAltercao] datetime, [strM2018UserAlteracao] nvarchar(50), [bitM2018Integrado] bit, [bitM2018Eliminado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_M2021_Historico] ([intM2021Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [intM2021IdSSCC] int, [intM2021IdAcao] int, [strM2021Modulo] nvarchar(50), [strM2021Posto] nvarchar(50), [strM2021Versao] nvarchar(50), [dtmM2021Registo] datetime, [strM2021User] nvarchar(50))
GO
-- reasons production SSCCs were undone (obj_SolretorMovSSCC.AdicionaMotivoEliminacaoSSCCProd)
CREATE TABLE [dbo].[USR_Solretor2_M2022_SSCCProdEliminados] ([intM2022Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strM2022SSCC] nvarchar(50), [intM2022IdMotivo] int, [strM2022User] nvarchar(50), [dtmM2022DataRegisto] datetime)
GO
CREATE TABLE [dbo].[USR_Solretor2_T2006_Departamentos] ([intT2006IdDepartamento] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strT2006Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[USR_Solretor2_T2007_TiposDocumento] ([intT2007IdDocumento] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strT2007Abreviatura] nvarchar(50), [strT2007Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[USR_Solretor2_T2008_LinhasDeProducao] ([intT2008idLinha] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strT2008CodBotao] nvarchar(50), [strT2008Abreviatura] nvarchar(50), [strT2008Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[USR_Solretor2_T2010_ModulosRastreio] ([strT2010Codigo] nvarchar(50) NOT NULL PRIMARY KEY, [strT2010Descrição] nvarchar(255), [intT2007IdDocumento] int, [intT2006IdDepartamento] int)
GO
CREATE TABLE [dbo].[USR_Solretor2_T2019_Artigos] ([IntId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [StrCodigo] nvarchar(50), [StrDescricao] nvarchar(255), [StrCodInt] nvarchar(50), [StrEAN13] nvarchar(50), [StrObs] nvarchar(255), [BitEliminado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_T2019_Localizacoes] ([strT2019Codigo] nvarchar(50) NOT NULL PRIMARY KEY, [strT2019Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[USR_Solretor2_T2020_GTIN] ([IntId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [StrCodArtigo] nvarchar(50), [StrGTIN] nvarchar(50), [FltQtdCX] float, [FltQtdPalete] float, [BitEliminado] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_T2020_MotivosDeAcertoStock] ([intT2020Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strT2020Descritivo] nvarchar(255), [strT2020TipoDocEntrada] nvarchar(50), [strT2020TipoDocSaida] nvarchar(50), [bitT2020Positivo] bit, [bitT2020Negativo] bit)
GO
CREATE TABLE [dbo].[USR_Solretor2_T2021_TiposAcoes] ([intT2021IdAcao] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [str2021DescricaoAcao] nvarchar(255))
GO
CREATE TABLE [dbo].[USR_Solretor2_HistoricoPesagem] ([PesoId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [strIA_00_SSCC] nvarchar(50), [Peso] float, [DataPesagem] datetime, [strUser] nvarchar(50))
GO
CREATE TABLE [dbo].[Base] ([BaseId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[Caixa] ([CaixaId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[Categoria] ([CategoriaId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255), [Observacao] nvarchar(255))
GO
CREATE TABLE [dbo].[Classe] ([ClasseId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255), [IntervaloClasse] nvarchar(255))
GO
CREATE TABLE [dbo].[Destino] ([DestinoId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[Pavilhao] ([PavilhaoId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[Produtor] ([ProdutorId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[Maquina] ([MaquinaId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255), [Observacao] nvarchar(255))
GO
CREATE TABLE [dbo].[LinhaMaquina] ([LinhaMId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255), [MaquinaId] int)
GO
CREATE TABLE [dbo].[TipoOvo] ([TipoOvoId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[TipoProducao] ([TipoProducaoId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[TipoIntervencao] ([TipoInterId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[TipoArtigo] ([TipoArtigoId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[TipoAgrupamento] ([TipoAgrupamentoId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255), [Quantidade] decimal(18,5))
GO
CREATE TABLE [dbo].[Recolhas_Cab] ([Recolhas_Id_Cab] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [DataHoraInicio] datetime, [DataHoraFim] datetime, [MaquinaId] int, [PavilhaoId] int, [Utilizador] nvarchar(50))
GO
CREATE TABLE [dbo].[Recolhas_Lin] ([RecolhaLinId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [RecolhaCabId] int, [int2003SSCC_Cab] int, [Utilizador] nvarchar(50), [Peso Inicial] float, [DataHoraRegisto] datetime)
GO
CREATE TABLE [dbo].[Intervencao] ([IntervencaoId] int IDENTITY(1,1) NOT NULL PRIMARY KEY, [TipoInterId] int, [PavilhaoId] int, [Motivo] nvarchar(255), [Observacao] nvarchar(255), [DataIntervencao] datetime, [DataRegisto] datetime, [bitEliminado] bit)
GO
CREATE TABLE [dbo].[Encomenda_Lin] ([NumEncomenda] nvarchar(50), [CodArtigo] nvarchar(50), [QtdUnidade] float, [QtdSatisfeita] float, [QtdPendente] float)
GO
CREATE TABLE [dbo].[Artigos] ([StrCodigo] nvarchar(50) NOT NULL PRIMARY KEY, [CategoriaId] int, [ClasseID] int, [BaseId] int, [CaixaId] int)
GO
CREATE TABLE [dbo].[Tbl_Gce_Armazens] ([strCodigo] nvarchar(50) NOT NULL PRIMARY KEY, [strDescricao] nvarchar(255))
GO
-- ERP (Primavera) data the program reads through views: plain stand-in tables
CREATE TABLE [dbo].[View_Solretor2PRI_Artigos] ([Artigo] nvarchar(50) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255), [CodBarras] nvarchar(50), [ArmazemSugestao] nvarchar(50), [DescArm] nvarchar(255), [cat] nvarchar(50), [cl] nvarchar(50), [b] nvarchar(50), [cx] nvarchar(50), [PrecoMedio] float)
GO
CREATE TABLE [dbo].[View_USR_Solretor2PRI_Armazens] ([Armazem] nvarchar(50) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[USR_SOLRETOR2PRI_View_Integracao_Artigos] ([Artigo] nvarchar(50), [Descricao] nvarchar(255), [CodBarras] nvarchar(50), [Armazem] nvarchar(50), [Localizacao] nvarchar(50), [Lote] nvarchar(50), [cat] nvarchar(50), [cls] nvarchar(50), [b] nvarchar(50), [c] nvarchar(50), [Peso] float, [StkActual] float, [DataFabrico] datetime, [Validade] datetime)
GO
CREATE TABLE [dbo].[USR_Solretor2PRI_View_ListaComponentesArtigo] ([ArtigoComposto] nvarchar(50), [Componente] nvarchar(50), [Descricao] nvarchar(255), [CodBarras] nvarchar(50), [Armazem] nvarchar(50), [Quantidade] float)
GO
CREATE TABLE [dbo].[View_USR_Solretor2PRi_StockByArtigo] ([Cod.Artigo] nvarchar(50), [Arm] nvarchar(255), [DataEntrArm] datetime, [DataVal] nvarchar(50), [Qtd.Actual] float)
GO
CREATE TABLE [dbo].[USR_Solretor2PRI_View_GetDadosCliente_By_Enco] ([Num Doc] int, [Serie] nvarchar(50), [Entidade] nvarchar(50), [Nome] nvarchar(255), [Morada] nvarchar(255), [Localidade] nvarchar(255), [CodPostal] nvarchar(50), [CodPostalLocalidade] nvarchar(255), [NumContribuinte] nvarchar(50), [ModoPag] nvarchar(50), [DataVencimento] nvarchar(50), [Observacoes] nvarchar(255))
GO
CREATE TABLE [dbo].[USR_Solretor2PRI_View_GetLinhasEncomenda] ([Id] int NOT NULL PRIMARY KEY, [NumDoc] int, [Serie] nvarchar(50), [Artigo] nvarchar(50), [Descricao] nvarchar(255), [Qtd.Dz] float, [Qtd.Satisfeita] float, [Fechado] int)
GO
CREATE TABLE [dbo].[USR_Solretor2PRI_View_Qtds_Encomenda_por_Linha] ([Id] int, [NumDoc] nvarchar(50), [Artigo] nvarchar(50), [Descricao] nvarchar(255), [Armazem] nvarchar(50), [DescArm] nvarchar(255), [Qtd.Dz] float, [Qtd.Satisfeita] float)
GO
CREATE TABLE [dbo].[USR_Solretor2PRI_View_DocumentosCompra] ([Documento] nvarchar(50) NOT NULL PRIMARY KEY, [Descricao] nvarchar(255))
GO
CREATE TABLE [dbo].[View_USR_Solretor2PRI_ENC_ComprasFornecedorCab] ([NumDoc] nvarchar(50), [Serie] nvarchar(50), [Entidade] nvarchar(50), [Nome] nvarchar(255), [Morada] nvarchar(255), [DataDoc] nvarchar(50), [DataVencimento] nvarchar(50), [Observacoes] nvarchar(255), [StatusCab] int)
GO
CREATE TABLE [dbo].[View_USR_Solretor2PRI_ENC_ComprasFornecedorLin] ([IdLin] int NOT NULL PRIMARY KEY, [NumDoc] nvarchar(50), [Serie] nvarchar(50), [Artigo] nvarchar(50), [Descricao] nvarchar(255), [Armazem] nvarchar(50), [Quantidade] float, [PrecUnit] float, [QtdPendenteEncLin] float, [DataDoc] nvarchar(50), [DataVencimento] nvarchar(50), [DataEntrada] datetime, [Nome] nvarchar(255), [Observacoes] nvarchar(255), [StatusCab] int)
GO
CREATE TABLE [dbo].[View_USR_Solretor2PRI_TotalPorArtigoEncomendas] ([TipoDoc] nvarchar(50), [NumDoc] nvarchar(50), [Nome] nvarchar(255), [DataEntrega] datetime, [Artigo] nvarchar(50), [Descricao] nvarchar(255), [CodBarras] nvarchar(50), [cat] nvarchar(50), [cl] nvarchar(50), [b] nvarchar(50), [cx] nvarchar(50), [Qtd.Dz] float, [Qtd.Unid] float)
GO
CREATE TABLE [dbo].[View_USR_Solretor2PRI_QtdProduzir] ([Cod.Artigo] nvarchar(50) NOT NULL PRIMARY KEY, [Qtd.DzProd] float, [Qtd.UnidProd] float)
GO
-- ERP views derived from the stand-in tables above
CREATE VIEW [dbo].[USR_Solretor2PRI_ConsultaArtigo_Recolha] AS SELECT Artigo, Descricao, CodBarras, ArmazemSugestao, DescArm FROM View_Solretor2PRI_Artigos
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_ConsultaArtigoTriagem] AS SELECT Artigo, Descricao, cat, cl, b, cx, CodBarras, ArmazemSugestao, DescArm FROM View_Solretor2PRI_Artigos
GO
CREATE VIEW [dbo].[View_USR_Solretor2PRI_ConsultaArtigo_Armazem] AS SELECT Artigo, Descricao, ArmazemSugestao AS Armazem FROM View_Solretor2PRI_Artigos
GO
CREATE VIEW [dbo].[View_USR_Solretor2PRI_ConsultaArtigoPrecoMedio] AS SELECT Artigo, PrecoMedio AS PCMedio FROM View_Solretor2PRI_Artigos
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_GetArtigoByEAN] AS SELECT Artigo, CodBarras FROM View_Solretor2PRI_Artigos
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_ConsultaComponentePai_Artigo] AS SELECT ArtigoComposto, Componente FROM USR_Solretor2PRI_View_ListaComponentesArtigo
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_GetNomeCliente] AS SELECT Entidade AS Cliente, Nome FROM USR_Solretor2PRI_View_GetDadosCliente_By_Enco GROUP BY Entidade, Nome
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_SeriesVenda] AS SELECT Serie FROM USR_Solretor2PRI_View_GetDadosCliente_By_Enco GROUP BY Serie
GO
CREATE VIEW [dbo].[USR_SOLRETOR2PRI_View_SerieCompras] AS SELECT Serie FROM View_USR_Solretor2PRI_ENC_ComprasFornecedorCab GROUP BY Serie
GO
CREATE VIEW [dbo].[USR_SOLRETOR2PRI_View_ListarEncomendas_Calendario] AS SELECT DataEntrega, [Qtd.Dz], [Qtd.Unid] FROM View_USR_Solretor2PRI_TotalPorArtigoEncomendas
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_QtdGlobalArtigo_Produzir] AS SELECT [Cod.Artigo] AS Artigo, [Qtd.DzProd] FROM View_USR_Solretor2PRI_QtdProduzir
GO
-- views over program tables
CREATE VIEW [dbo].[USR_Solretor2_View_SSCCEmStock] AS SELECT intM2003IdCabSSCC, strM2003IA_00_SSCC, strM2003IA_01_GTIN, strM2003ArtigoCodigo, strM2003ArtigoDescricao, strM2003IA_10_Lote, strM2003IA_11_DataProducao, strM2003IA_15_DataMinimaValidade, strM2003IA_17_DataMaximaValidade, strCodArmazem, fltM2003QtdActual, fltM2003QuantidadeActual, bitM2003Eliminado FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL AND (fltM2003QtdActual > 0 OR fltM2003QuantidadeActual > 0)
GO
CREATE VIEW [dbo].[USR_Solretor2sap_View_SSCCEmStock] AS SELECT intM2003IdCabSSCC, strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003ArtigoDescricao, strM2003IA_10_Lote, strCodArmazem, fltM2003QtdActual FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL AND fltM2003QtdActual > 0
GO
CREATE VIEW [dbo].[USR_Solretor2_View_QuantidadeGeralArtigoBeTrace] AS SELECT strM2003ArtigoCodigo AS [Cod.Artigo], SUM(fltM2003QtdActual) AS [Qtd.Actual] FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL GROUP BY strM2003ArtigoCodigo
GO
CREATE VIEW [dbo].[USR_Solretor2_View_SSCCAbertos] AS SELECT strM2003IA_00_SSCC, strM2003IA_10_Lote, intM2003ArtigoId, strM2003ArtigoCodigo, strCodArmazem, fltM2003QtdActual, fltM2003QuantidadeActual, intM2003QtdEmUnidades FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL AND dtmM2003Abertura IS NOT NULL
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_SSCCAbertos] AS SELECT strM2003IA_00_SSCC, strM2003IA_10_Lote, intM2003ArtigoId, strM2003ArtigoCodigo, strCodArmazem, fltM2003QtdActual, intM2003QtdUnCx FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL AND dtmM2003Abertura IS NOT NULL
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaSSCCPorLoteEmArmazem] AS SELECT strM2003IA_00_SSCC, strM2003ArtigoCodigo, strM2003IA_10_Lote, strM2003IA_15_DataMinimaValidade, strCodArmazem, fltM2003QtdActual, dtmM2003DataHoraEntArmazem, bitM2003Eliminado FROM USR_Solretor2_M2003_SSCC_Cab
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_LotesEmProducao] AS SELECT intM2003IdCabSSCC, strM2003ArtigoCodigo AS CodArtigo, strM2003IA_10_Lote AS Lote, dtmM2003ValidadeLote AS Validade, strM2003LinhaProducao AS LinhaProd, StrM2003Localizacao, fltM2003QtdActual AS QtdSSCC FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_StockArmazem] AS SELECT strM2003ArtigoCodigo, SUM(fltM2003QtdActual) AS stock FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL GROUP BY strM2003ArtigoCodigo
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_StockArmazem] AS SELECT strM2003ArtigoCodigo, SUM(fltM2003QtdActual) AS stock FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL GROUP BY strM2003ArtigoCodigo
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaArtigosAbateNaoConforme] AS SELECT strM2003ArtigoCodigo, strCodArmazem, SUM(fltM2003QtdActual) AS qtd FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL AND strM2003CodAbate IS NULL AND strCodArmazem LIKE 'NC%' GROUP BY strM2003ArtigoCodigo, strCodArmazem
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaArtigosAbateNaoConformePorLote] AS SELECT strM2003ArtigoCodigo, strCodArmazem, strM2003IA_10_Lote, SUM(fltM2003QtdActual) AS Qtd FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL AND strM2003CodAbate IS NULL AND strCodArmazem LIKE 'NC%' GROUP BY strM2003ArtigoCodigo, strCodArmazem, strM2003IA_10_Lote
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaSSCCLin] AS SELECT strM2003SSCCCab AS StrM2003SSCCCab, strM2004SSCCOrigem, strM2004CodArtigo, strM2004Lote, SUM(fltM2004Quantidade) AS qtd FROM USR_Solretor2_M2004_SSCC_Lin WHERE bitM2004Eliminado IS NULL GROUP BY strM2003SSCCCab, strM2004SSCCOrigem, strM2004CodArtigo, strM2004Lote
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaSSCCLinAgrupado] AS SELECT strM2003SSCCCab AS StrM2003SSCCCab, intM2004LineNum, strM2004CodArtigo FROM USR_Solretor2_M2004_SSCC_Lin WHERE bitM2004Eliminado IS NULL GROUP BY strM2003SSCCCab, intM2004LineNum, strM2004CodArtigo
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaSSCCLinAgrupado_Lotes] AS SELECT L.strM2003SSCCCab AS StrM2003SSCCCab, L.strM2004CodArtigo, L.strM2004Lote, O.strCodArmazem, SUM(L.fltM2004Quantidade) AS Qtd FROM USR_Solretor2_M2004_SSCC_Lin L LEFT JOIN USR_Solretor2_M2003_SSCC_Cab O ON O.strM2003IA_00_SSCC = L.strM2004SSCCOrigem WHERE L.bitM2004Eliminado IS NULL GROUP BY L.strM2003SSCCCab, L.strM2004CodArtigo, L.strM2004Lote, O.strCodArmazem
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_MovimentosSSCCLin] AS SELECT intM2004IdLinSSCC, intM2003IdCabSSCC, strM2003SSCCCab AS strM2003IA_00_SSCC, strM2004SSCCOrigem, strM2004CodArtigo, strM2004Lote, fltM2004Quantidade FROM USR_Solretor2_M2004_SSCC_Lin WHERE bitM2004Eliminado IS NULL
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_UltimoIDLinSSCC] AS SELECT intM2003IdCabSSCC AS idcabsscc, MAX(intM2004IdLinSSCC) AS idlinsscc FROM USR_Solretor2_M2004_SSCC_Lin GROUP BY intM2003IdCabSSCC
GO
CREATE VIEW [dbo].[USR_Rts2PRI_View_QtdAgrupadaSSCCMisto] AS SELECT strM2003SSCCCab AS strM2003IA_00_SSCC, strM2004CodArtigo, SUM(fltM2004Quantidade) AS Qtd_Agrupada FROM USR_Solretor2_M2004_SSCC_Lin WHERE bitM2004Eliminado IS NULL GROUP BY strM2003SSCCCab, strM2004CodArtigo
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_ConsultaExpediçoesPorIntergrar] AS SELECT C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente AS StrM2010CodCliente, C.intM2010IdTipoDocumentoInterno AS intT2007IdDocumento, L.intM2011NumEncomenda FROM USR_Solretor2_M2010_MovimentosExpedicao_Cab C INNER JOIN USR_Solretor2_M2011_MovimentosExpedicao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id WHERE C.bitM2010IntegradoEti IS NULL AND C.bitM2010Eliminado IS NULL AND L.bitM2011Eliminado IS NULL GROUP BY C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente, C.intM2010IdTipoDocumentoInterno, L.intM2011NumEncomenda
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaExpediçoesPorIntergrar] AS SELECT C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente AS StrM2010CodCliente, C.intM2010IdTipoDocumentoInterno AS intT2007IdDocumento, L.intM2011NumEncomenda AS intM2010NumEncomenda FROM USR_Solretor2_M2010_MovimentosExpedicao_Cab C INNER JOIN USR_Solretor2_M2011_MovimentosExpedicao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id WHERE C.bitM2010IntegradoEti IS NULL AND C.bitM2010Eliminado IS NULL AND L.bitM2011Eliminado IS NULL GROUP BY C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente, C.intM2010IdTipoDocumentoInterno, L.intM2011NumEncomenda
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaExpediçoesPorIntegrar_Eliminar] AS SELECT C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente AS StrM2010CodCliente, C.intM2010IdTipoDocumentoInterno AS intT2007IdDocumento, C.dtmM2010DataRegisto, L.intM2011NumEncomenda AS intM2010NumEncomenda FROM USR_Solretor2_M2010_MovimentosExpedicao_Cab C INNER JOIN USR_Solretor2_M2011_MovimentosExpedicao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id WHERE C.bitM2010IntegradoEti IS NULL AND C.bitM2010Eliminado IS NULL GROUP BY C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente, C.intM2010IdTipoDocumentoInterno, C.dtmM2010DataRegisto, L.intM2011NumEncomenda
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaExpediçoesPorIntergrarConsignacao] AS SELECT C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente AS StrM2010CodCliente, C.intM2010IdTipoDocumentoInterno AS intT2007IdDocumento, L.intM2011NumEncomenda AS intM2010NumEncomenda FROM USR_Solretor2_M2010_MovExpConsignacao_Cab C INNER JOIN USR_Solretor2_M2010_MovExpConsignacao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id WHERE C.bitM2010IntegradoEti IS NULL AND C.bitM2010Eliminado IS NULL AND L.bitM2011Eliminado IS NULL GROUP BY C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente, C.intM2010IdTipoDocumentoInterno, L.intM2011NumEncomenda
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ConsultaExpediçoesPorIntergrarConsignacao_Eliminar] AS SELECT C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente AS StrM2010CodCliente, C.intM2010IdTipoDocumentoInterno AS intT2007IdDocumento, C.dtmM2010DataRegisto, L.intM2011NumEncomenda AS intM2010NumEncomenda FROM USR_Solretor2_M2010_MovExpConsignacao_Cab C INNER JOIN USR_Solretor2_M2010_MovExpConsignacao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id WHERE C.bitM2010IntegradoEti IS NULL AND C.bitM2010Eliminado IS NULL GROUP BY C.intM2010Id, C.intM2010NumDocumentoInterno, C.strM2010CodCliente, C.intM2010IdTipoDocumentoInterno, C.dtmM2010DataRegisto, L.intM2011NumEncomenda
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_QtdExpedida] AS SELECT intM2011NumEncomenda, intM2011IdEncLin, SUM(fltM2011Quantidade) AS Expedido FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE bitM2011Eliminado IS NULL GROUP BY intM2011NumEncomenda, intM2011IdEncLin
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_QtdExpedida] AS SELECT intM2011NumEncomenda AS intM2010NumEncomenda, intM2011IdEncLin, SUM(fltM2011Quantidade) AS Expedido FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE bitM2011Eliminado IS NULL GROUP BY intM2011NumEncomenda, intM2011IdEncLin
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_QtdExpedidaConsignacao] AS SELECT L.intM2011NumEncomenda AS intM2010NumEncomenda, L.intM2011IdEncLin, S.strM2003ArtigoCodigo, SUM(L.fltM2011Quantidade) AS Expedido FROM USR_Solretor2_M2010_MovExpConsignacao_Lin L INNER JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.strM2003IA_00_SSCC = L.strM2011SSCC WHERE L.bitM2011Eliminado IS NULL GROUP BY L.intM2011NumEncomenda, L.intM2011IdEncLin, S.strM2003ArtigoCodigo
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_QtdExpedidaPorArtigo] AS SELECT L.intM2011NumEncomenda AS intM2010NumEncomenda, L.intM2011IdMovimentoCab, L.intM2011SSCCLinID, L.strM2011User, S.strM2003ArtigoCodigo, S.strM2003IA_00_SSCC, SUM(L.fltM2011Quantidade) AS Expedido FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin L INNER JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.strM2003IA_00_SSCC = L.strM2011SSCC WHERE L.bitM2011Eliminado IS NULL GROUP BY L.intM2011NumEncomenda, L.intM2011IdMovimentoCab, L.intM2011SSCCLinID, L.strM2011User, S.strM2003ArtigoCodigo, S.strM2003IA_00_SSCC
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_QtdExpAcomulada] AS SELECT intM2011NumEncomenda, intM2011IdEncLin, SUM(fltM2011Quantidade) AS QtdTotal FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE bitM2011Eliminado IS NULL GROUP BY intM2011NumEncomenda, intM2011IdEncLin
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_QtdExpAcomulada] AS SELECT intM2011NumEncomenda AS intM2010NumEncomenda, intM2011IdEncLin, SUM(fltM2011Quantidade) AS QtdTotal FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE bitM2011Eliminado IS NULL GROUP BY intM2011NumEncomenda, intM2011IdEncLin
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_QtdExpAcomuladaConsignacao] AS SELECT intM2011NumEncomenda AS intM2010NumEncomenda, intM2011IdEncLin, SUM(fltM2011Quantidade) AS QtdTotal FROM USR_Solretor2_M2010_MovExpConsignacao_Lin WHERE bitM2011Eliminado IS NULL GROUP BY intM2011NumEncomenda, intM2011IdEncLin
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_SSCCExpedidos] AS SELECT strM2011SSCC, bitM2011Integrado, intM2011IdMovimentoCab, intM2011NumEncomenda FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE bitM2011Eliminado IS NULL
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_SSCCExpedidosConsignacao] AS SELECT L.strM2011SSCC, L.bitM2011Integrado, L.bitM2011SSCCDividido, L.dtmM2011DataRegisto, L.fltM2011Quantidade, L.intM2011NumEncomenda AS intM2010NumEncomenda, L.intM2011IdMovimentoCab, S.strM2003IA_10_Lote AS Lote, S.strM2003IA_15_DataMinimaValidade AS Validade, S.strCodArmazem, S.strM2003ArtigoCodigo, S.strM2003ArtigoDescricao FROM USR_Solretor2_M2010_MovExpConsignacao_Lin L LEFT JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.strM2003IA_00_SSCC = L.strM2011SSCC WHERE L.bitM2011Eliminado IS NULL
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ExpedicaoIntegrar_Lin] AS SELECT C.intM2010NumDocumentoInterno, L.intM2011NumEncomenda AS intM2010NumEncomenda, L.intM2011IdEncLin, L.intM2011IdMovimentoCab, L.bitM2011Bonus AS bonus, SUM(L.fltM2011Quantidade) AS Qtd_Expedida FROM USR_Solretor2_M2010_MovimentosExpedicao_Cab C INNER JOIN USR_Solretor2_M2011_MovimentosExpedicao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id WHERE L.bitM2011Eliminado IS NULL AND L.bitM2011Integrado IS NULL GROUP BY C.intM2010NumDocumentoInterno, L.intM2011NumEncomenda, L.intM2011IdEncLin, L.intM2011IdMovimentoCab, L.bitM2011Bonus
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ExpedicaoIntegrar_Lin_lotes] AS SELECT intM2011NumEncomenda AS intM2010NumEncomenda, intM2011IdEncLin, intM2011IdMovimentoCab, strM2011LoteInterno, SUM(fltM2011Quantidade) AS Qtd_Expedida FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin WHERE bitM2011Eliminado IS NULL AND bitM2011Integrado IS NULL GROUP BY intM2011NumEncomenda, intM2011IdEncLin, intM2011IdMovimentoCab, strM2011LoteInterno
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ExpedicaoEncomendas] AS SELECT C.intM2010Id, C.bitM2010IntegradoEti, L.intM2011NumEncomenda FROM USR_Solretor2_M2010_MovimentosExpedicao_Cab C INNER JOIN USR_Solretor2_M2011_MovimentosExpedicao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id WHERE C.bitM2010Eliminado IS NULL GROUP BY C.intM2010Id, C.bitM2010IntegradoEti, L.intM2011NumEncomenda
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_SSCCExpedConsigAgrupado] AS SELECT C.intM2010NumDocumentoInterno, L.intM2011NumEncomenda AS intM2010NumEncomenda, L.intM2011IdMovimentoCab, S.strM2003ArtigoCodigo, SUM(L.fltM2011Quantidade) AS qtd FROM USR_Solretor2_M2010_MovExpConsignacao_Cab C INNER JOIN USR_Solretor2_M2010_MovExpConsignacao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id INNER JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.strM2003IA_00_SSCC = L.strM2011SSCC WHERE L.bitM2011Eliminado IS NULL GROUP BY C.intM2010NumDocumentoInterno, L.intM2011NumEncomenda, L.intM2011IdMovimentoCab, S.strM2003ArtigoCodigo
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_SSCCExpedConsigAgrupadoLotes] AS SELECT L.intM2011NumEncomenda AS intM2010NumEncomenda, L.intM2011IdMovimentoCab, S.strM2003ArtigoCodigo, S.strM2003IA_10_Lote AS Lote, S.strM2003IA_15_DataMinimaValidade AS Validade, SUM(L.fltM2011Quantidade) AS qtdLote FROM USR_Solretor2_M2010_MovExpConsignacao_Lin L INNER JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.strM2003IA_00_SSCC = L.strM2011SSCC WHERE L.bitM2011Eliminado IS NULL GROUP BY L.intM2011NumEncomenda, L.intM2011IdMovimentoCab, S.strM2003ArtigoCodigo, S.strM2003IA_10_Lote, S.strM2003IA_15_DataMinimaValidade
GO
CREATE VIEW [dbo].[USR_SolreTor2_View_GetSSCC_Expedicao_Expedidos] AS SELECT C.intM2010NumDocumentoInterno, L.strM2011SSCC FROM USR_Solretor2_M2010_MovimentosExpedicao_Cab C INNER JOIN USR_Solretor2_M2011_MovimentosExpedicao_Lin L ON L.intM2011IdMovimentoCab = C.intM2010Id WHERE L.bitM2011Eliminado IS NULL
GO
CREATE VIEW [dbo].[USR_SolreTor2_View_GetSSCC_Entrada_Rececionados] AS SELECT C.intM2001NumDocumentoInterno, L.strM2002SSCC FROM USR_Solretor2_M2001_MovimentosEntrada_Cab C INNER JOIN USR_Solretor2_M2002_MovimentosEntrada_Lin L ON L.intM2002IdMovimentoCab = C.intM2001Id WHERE L.bitM2002Eliminado IS NULL
GO
CREATE VIEW [dbo].[USR_Solretor2_GetNumDocInterno] AS SELECT C.intM2001NumDocumentoInterno, C.intM2001NumDocumentoExterno, C.strM2001TipoDocumentoExterno, C.strM2001Matricula, L.intM2002IdMovimentoCab, L.intM2002NumEncomenda FROM USR_Solretor2_M2001_MovimentosEntrada_Cab C INNER JOIN USR_Solretor2_M2002_MovimentosEntrada_Lin L ON L.intM2002IdMovimentoCab = C.intM2001Id WHERE L.bitM2002Eliminado IS NULL GROUP BY C.intM2001NumDocumentoInterno, C.intM2001NumDocumentoExterno, C.strM2001TipoDocumentoExterno, C.strM2001Matricula, L.intM2002IdMovimentoCab, L.intM2002NumEncomenda
GO
CREATE VIEW [dbo].[USR_Solretor2_view_QtdEncAcomulado] AS SELECT intM2002IdEncLin, intM2002IdMovimentoCab, SUM(fltM2002Quantidade) AS fltM2002TotalQtd FROM USR_Solretor2_M2002_MovimentosEntrada_Lin WHERE bitM2002Eliminado IS NULL GROUP BY intM2002IdEncLin, intM2002IdMovimentoCab
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_ConsultaQtdSatisfeita_MovEntrdasLin] AS SELECT intM2002IdEncLin, intM2002IdMovimentoLin, fltM2002Quantidade AS [Qtd.Satisfeita] FROM USR_Solretor2_M2002_MovimentosEntrada_Lin WHERE bitM2002Eliminado IS NULL
GO
CREATE VIEW [dbo].[USR_Solretor2_View_LembretesPendentes] AS SELECT L.intM2007IdLembrete, L.dtmM2007DataLembrete, L.strM2007Titulo, L.strM2007Lembrete, L.bitM2007Concluido, L.strM2007User, COALESCE(L.strM2007ToUser, CAST(U.IntT1001IdUtilizador AS nvarchar(50))) AS strM2007ToUser FROM USR_Solretor2_M2007_Lembretes L LEFT JOIN [ScreenSistema].[dbo].[USR_SOLRETOR2_T1001Utilizadores] U ON U.StrT1001Login = L.strM2007User WHERE (L.bitM2007Concluido IS NULL OR L.bitM2007Concluido = 0) AND (L.strM2007Tipo IS NULL OR (L.strM2007Tipo = 'ENVIADO' AND L.bitM2007Lembrete = 1))
GO
CREATE VIEW [dbo].[USR_Solretor2_View_NumeroLembretesPendentes] AS SELECT COALESCE(L.strM2007ToUser, CAST(U.IntT1001IdUtilizador AS nvarchar(50))) AS utilizador, CONVERT(nvarchar(10), L.dtmM2007DataLembrete, 105) AS DataDoLembrete, COUNT(*) AS qtdLembretes FROM USR_Solretor2_M2007_Lembretes L LEFT JOIN [ScreenSistema].[dbo].[USR_SOLRETOR2_T1001Utilizadores] U ON U.StrT1001Login = L.strM2007User WHERE (L.bitM2007Concluido IS NULL OR L.bitM2007Concluido = 0) AND (L.strM2007Tipo IS NULL OR (L.strM2007Tipo = 'ENVIADO' AND L.bitM2007Lembrete = 1)) GROUP BY COALESCE(L.strM2007ToUser, CAST(U.IntT1001IdUtilizador AS nvarchar(50))), CONVERT(nvarchar(10), L.dtmM2007DataLembrete, 105)
GO
CREATE VIEW [dbo].[USR_Talnozo_View_ConsultaHistorico] AS SELECT H.intM2021IdSSCC, S.strM2003IA_00_SSCC, A.str2021DescricaoAcao, H.strM2021Posto, H.strM2021Versao, M.[strT2010Descrição], H.dtmM2021Registo, H.dtmM2021Registo AS DataRegStr, H.strM2021User AS strM2021user FROM USR_Solretor2_M2021_Historico H LEFT JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.intM2003IdCabSSCC = H.intM2021IdSSCC LEFT JOIN USR_Solretor2_T2021_TiposAcoes A ON A.intT2021IdAcao = H.intM2021IdAcao LEFT JOIN USR_Solretor2_T2010_ModulosRastreio M ON M.strT2010Codigo = H.strM2021Modulo
GO
CREATE VIEW [dbo].[View_USR_Solretor2PRI_RastreabilidadeTEMPInternaMontanteLoteArtigo] AS SELECT L.strM2002CodArtigo AS CodArtigo, L.strM2002LoteInterno AS LoteArtigo, CAST(NULL AS nvarchar(50)) AS CodArtigoMontante, CAST(NULL AS nvarchar(255)) AS DescArtigoMontante, L.strM2002LoteFornecedor AS LoteArtigoMontante, L.strM2002LoteFornecedor AS LoteFornecedor, C.StrM2001CodFornecedor AS CodigoFornecedor, CAST(NULL AS nvarchar(255)) AS NomeFornecedor, CAST(L.intM2002NumEncomenda AS nvarchar(50)) AS EncomendaFornecedor, C.strM2001TipoDocumentoExterno AS TipoDocFornecedor, CAST(C.intM2001NumDocumentoExterno AS nvarchar(50)) AS NumDocFornecedor, C.strM2001Matricula AS Matricula FROM USR_Solretor2_M2002_MovimentosEntrada_Lin L INNER JOIN USR_Solretor2_M2001_MovimentosEntrada_Cab C ON C.intM2001Id = L.intM2002IdMovimentoCab WHERE L.bitM2002Eliminado IS NULL UNION ALL SELECT S.strM2003ArtigoCodigo, S.strM2003IA_10_Lote, P.strM2004CodArtigo, O.strM2003ArtigoDescricao, P.strM2004Lote, NULL, NULL, NULL, NULL, NULL, NULL, NULL FROM USR_Solretor2_M2004_SSCC_Lin P INNER JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.intM2003IdCabSSCC = P.intM2003IdCabSSCC LEFT JOIN USR_Solretor2_M2003_SSCC_Cab O ON O.strM2003IA_00_SSCC = P.strM2004SSCCOrigem WHERE P.bitM2004Eliminado IS NULL AND NOT (P.strM2004CodArtigo = S.strM2003ArtigoCodigo AND P.strM2004Lote = S.strM2003IA_10_Lote)
GO
CREATE VIEW [dbo].[View_USR_Solretor2PRI_RastreabilidadeInternaJuzanteLoteArtigo] AS SELECT P.strM2004CodArtigo AS CodArtigo, P.strM2004Lote AS LoteArtigo, S.strM2003ArtigoCodigo AS CodArtigoJuzante, S.strM2003ArtigoDescricao AS DescArtigoJuzante, S.strM2003IA_10_Lote AS LoteArtigoJuzante, CAST(E.intM2011NumEncomenda AS nvarchar(50)) AS NumEncomenda, X.strM2010CodCliente AS CodigoCliente, N.Nome AS NomeCliente FROM USR_Solretor2_M2004_SSCC_Lin P INNER JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.intM2003IdCabSSCC = P.intM2003IdCabSSCC LEFT JOIN USR_Solretor2_M2011_MovimentosExpedicao_Lin E ON E.strM2011SSCC = S.strM2003IA_00_SSCC AND E.bitM2011Eliminado IS NULL LEFT JOIN USR_Solretor2_M2010_MovimentosExpedicao_Cab X ON X.intM2010Id = E.intM2011IdMovimentoCab LEFT JOIN USR_Solretor2PRI_View_GetNomeCliente N ON N.Cliente = X.strM2010CodCliente WHERE P.bitM2004Eliminado IS NULL UNION ALL SELECT S.strM2003ArtigoCodigo, S.strM2003IA_10_Lote, '0', NULL, NULL, CAST(E.intM2011NumEncomenda AS nvarchar(50)), X.strM2010CodCliente, N.Nome FROM USR_Solretor2_M2011_MovimentosExpedicao_Lin E INNER JOIN USR_Solretor2_M2003_SSCC_Cab S ON S.strM2003IA_00_SSCC = E.strM2011SSCC LEFT JOIN USR_Solretor2_M2010_MovimentosExpedicao_Cab X ON X.intM2010Id = E.intM2011IdMovimentoCab LEFT JOIN USR_Solretor2PRI_View_GetNomeCliente N ON N.Cliente = X.strM2010CodCliente WHERE E.bitM2011Eliminado IS NULL
GO
CREATE VIEW [dbo].[USR_Solretor2_View_Consulta_IntervencaoByPavilhao] AS SELECT I.IntervencaoId, P.Descricao AS Pavilhao, T.Descricao AS Nome_Interv, I.Motivo, I.Observacao, I.DataIntervencao FROM Intervencao I INNER JOIN Pavilhao P ON P.PavilhaoId = I.PavilhaoId INNER JOIN TipoIntervencao T ON T.TipoInterId = I.TipoInterId WHERE I.bitEliminado IS NULL
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_view_ValoresPorDefeitoNoModulo] AS SELECT M.strT2010Codigo, D.intT2007IdDocumento, D.strT2007Abreviatura, P.intT2006IdDepartamento, P.strT2006Descricao FROM USR_Solretor2_T2010_ModulosRastreio M INNER JOIN USR_Solretor2_T2007_TiposDocumento D ON D.intT2007IdDocumento = M.intT2007IdDocumento LEFT JOIN USR_Solretor2_T2006_Departamentos P ON P.intT2006IdDepartamento = M.intT2006IdDepartamento
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_ConsultaTipoDocMotivoAcertoStock] AS SELECT strT2020Descritivo, strT2020TipoDocEntrada, strT2020TipoDocSaida, bitT2020Positivo, bitT2020Negativo FROM USR_Solretor2_T2020_MotivosDeAcertoStock
GO
CREATE VIEW [dbo].[USR_Solretor2SAP_View_ListaLocalizacoes] AS SELECT strT2019Codigo, strT2019Descricao FROM USR_Solretor2_T2019_Localizacoes
GO
CREATE VIEW [dbo].[View_USR_Solretor2PRI_ListaLocalizacoesEntradas] AS SELECT strT2019Codigo, strT2019Descricao FROM USR_Solretor2_T2019_Localizacoes
GO
-- reads the users of the ScreenSistema database
CREATE VIEW [dbo].[USR_Solretor2_View_LembreteToUser] AS SELECT L.strM2007Tipo, L.strM2007User, L.strM2007Titulo AS Titulo, L.strM2007Lembrete, L.bitM2007Lembrete AS Lembrete, L.bitM2007email AS email, L.bitM2007sms AS sms, P.Str1001email AS str1001email, P.Str1001telemovel AS Str1001Telemovel, D.Str1001email AS de_email, D.Str1001telemovel AS de_telemovel, D.Str1001voipuser AS de_voipuser, D.Str1001voippassword AS de_voippassword, 'smtp.empresa.example' AS smtpserver FROM USR_Solretor2_M2007_Lembretes L LEFT JOIN [ScreenSistema].[dbo].[USR_SOLRETOR2_T1001Utilizadores] P ON P.IntT1001IdUtilizador = L.strM2007ToUser LEFT JOIN [ScreenSistema].[dbo].[USR_SOLRETOR2_T1001Utilizadores] D ON D.StrT1001Login = L.strM2007User
GO
-- ERP (SAP Business One) tables of the company database that the program and the SAPbobsCOM stand-in read and write
CREATE TABLE [dbo].[OITM] ([ItemCode] nvarchar(50) NOT NULL PRIMARY KEY, [ItemName] nvarchar(100), [CodeBars] nvarchar(50), [DfltWH] nvarchar(50), [ManBtchNum] nvarchar(1), [OnHand] float, [QryGroup1] nvarchar(1), [U_XX_ITF14] nvarchar(50), [U_MG_Alergeneos] nvarchar(254))
GO
CREATE TABLE [dbo].[OWHS] ([WhsCode] nvarchar(50) NOT NULL PRIMARY KEY, [WhsName] nvarchar(100))
GO
CREATE TABLE [dbo].[OITW] ([ItemCode] nvarchar(50) NOT NULL, [WhsCode] nvarchar(50) NOT NULL, [OnHand] float, PRIMARY KEY ([ItemCode], [WhsCode]))
GO
CREATE TABLE [dbo].[OCRD] ([CardCode] nvarchar(50) NOT NULL PRIMARY KEY, [CardName] nvarchar(100), [Country] nvarchar(3))
GO
CREATE TABLE [dbo].[CRD1] ([CardCode] nvarchar(50) NOT NULL, [Address] nvarchar(50) NOT NULL, [Street] nvarchar(100), [Block] nvarchar(100), [ZipCode] nvarchar(20), [City] nvarchar(100), PRIMARY KEY ([CardCode], [Address]))
GO
CREATE TABLE [dbo].[NNM1] ([Series] int NOT NULL PRIMARY KEY, [ObjectCode] nvarchar(20), [SeriesName] nvarchar(50), [NextNumber] int)
GO
CREATE TABLE [dbo].[ORDR] ([DocEntry] int NOT NULL PRIMARY KEY, [DocNum] int, [Series] int, [CardCode] nvarchar(50), [CardName] nvarchar(100), [Address] nvarchar(254), [ShipToCode] nvarchar(50), [Comments] nvarchar(254), [DocDate] datetime, [DocDueDate] datetime, [DocStatus] nvarchar(1), [SlpCode] int, [GroupNum] int, [EDocStatus] int, [U_MG_CodUser] nvarchar(50), [U_XX_MTR] nvarchar(50), [U_XX_PlAlg] nvarchar(50), [U_XX_NtDesc] nvarchar(254), [U_XX_Telefone] nvarchar(50), [U_XX_GLNOrigem] nvarchar(50), [U_XX_NrCont] nvarchar(50), [U_XX_NrPIP] nvarchar(50))
GO
CREATE TABLE [dbo].[RDR1] ([DocEntry] int NOT NULL, [LineNum] int NOT NULL, [ItemCode] nvarchar(50), [Dscription] nvarchar(100), [Quantity] float, [OpenQty] float, [LineStatus] nvarchar(1), [WhsCode] nvarchar(50), [BaseType] int, [BaseEntry] int, [BaseLine] int, [LineTotal] float, [SlpCode] int, [U_rsaDesconto1] float, [U_rsaDesconto2] float, [U_rsaDesconto3] float, [U_rsaDesconto4] float, [U_MG_DescGrupo] nvarchar(100), [U_MG_DescCliente] nvarchar(100), [U_XX_Motivo] nvarchar(50), [U_XX_Localizacao] nvarchar(50), [U_XX_SSCC] nvarchar(50), PRIMARY KEY ([DocEntry], [LineNum]))
GO
CREATE TABLE [dbo].[OINV] ([DocEntry] int NOT NULL PRIMARY KEY, [DocNum] int, [Series] int, [CardCode] nvarchar(50), [CardName] nvarchar(100), [Address] nvarchar(254), [ShipToCode] nvarchar(50), [Comments] nvarchar(254), [DocDate] datetime, [DocDueDate] datetime, [DocStatus] nvarchar(1), [SlpCode] int, [GroupNum] int, [EDocStatus] int, [U_MG_CodUser] nvarchar(50), [U_XX_MTR] nvarchar(50), [U_XX_PlAlg] nvarchar(50), [U_XX_NtDesc] nvarchar(254), [U_XX_Telefone] nvarchar(50), [U_XX_GLNOrigem] nvarchar(50), [U_XX_NrCont] nvarchar(50), [U_XX_NrPIP] nvarchar(50))
GO
CREATE TABLE [dbo].[INV1] ([DocEntry] int NOT NULL, [LineNum] int NOT NULL, [ItemCode] nvarchar(50), [Dscription] nvarchar(100), [Quantity] float, [OpenQty] float, [LineStatus] nvarchar(1), [WhsCode] nvarchar(50), [BaseType] int, [BaseEntry] int, [BaseLine] int, [LineTotal] float, [SlpCode] int, [U_rsaDesconto1] float, [U_rsaDesconto2] float, [U_rsaDesconto3] float, [U_rsaDesconto4] float, [U_MG_DescGrupo] nvarchar(100), [U_MG_DescCliente] nvarchar(100), [U_XX_Motivo] nvarchar(50), [U_XX_Localizacao] nvarchar(50), [U_XX_SSCC] nvarchar(50), PRIMARY KEY ([DocEntry], [LineNum]))
GO
CREATE TABLE [dbo].[ODLN] ([DocEntry] int NOT NULL PRIMARY KEY, [DocNum] int, [Series] int, [CardCode] nvarchar(50), [CardName] nvarchar(100), [Address] nvarchar(254), [ShipToCode] nvarchar(50), [Comments] nvarchar(254), [DocDate] datetime, [DocDueDate] datetime, [DocStatus] nvarchar(1), [SlpCode] int, [GroupNum] int, [EDocStatus] int, [U_MG_CodUser] nvarchar(50), [U_XX_MTR] nvarchar(50), [U_XX_PlAlg] nvarchar(50), [U_XX_NtDesc] nvarchar(254), [U_XX_Telefone] nvarchar(50), [U_XX_GLNOrigem] nvarchar(50), [U_XX_NrCont] nvarchar(50), [U_XX_NrPIP] nvarchar(50))
GO
CREATE TABLE [dbo].[DLN1] ([DocEntry] int NOT NULL, [LineNum] int NOT NULL, [ItemCode] nvarchar(50), [Dscription] nvarchar(100), [Quantity] float, [OpenQty] float, [LineStatus] nvarchar(1), [WhsCode] nvarchar(50), [BaseType] int, [BaseEntry] int, [BaseLine] int, [LineTotal] float, [SlpCode] int, [U_rsaDesconto1] float, [U_rsaDesconto2] float, [U_rsaDesconto3] float, [U_rsaDesconto4] float, [U_MG_DescGrupo] nvarchar(100), [U_MG_DescCliente] nvarchar(100), [U_XX_Motivo] nvarchar(50), [U_XX_Localizacao] nvarchar(50), [U_XX_SSCC] nvarchar(50), PRIMARY KEY ([DocEntry], [LineNum]))
GO
CREATE TABLE [dbo].[OIGE] ([DocEntry] int NOT NULL PRIMARY KEY, [DocNum] int, [Series] int, [CardCode] nvarchar(50), [CardName] nvarchar(100), [Address] nvarchar(254), [ShipToCode] nvarchar(50), [Comments] nvarchar(254), [DocDate] datetime, [DocDueDate] datetime, [DocStatus] nvarchar(1), [SlpCode] int, [GroupNum] int, [EDocStatus] int, [U_MG_CodUser] nvarchar(50), [U_XX_MTR] nvarchar(50), [U_XX_PlAlg] nvarchar(50), [U_XX_NtDesc] nvarchar(254), [U_XX_Telefone] nvarchar(50), [U_XX_GLNOrigem] nvarchar(50), [U_XX_NrCont] nvarchar(50), [U_XX_NrPIP] nvarchar(50))
GO
CREATE TABLE [dbo].[IGE1] ([DocEntry] int NOT NULL, [LineNum] int NOT NULL, [ItemCode] nvarchar(50), [Dscription] nvarchar(100), [Quantity] float, [OpenQty] float, [LineStatus] nvarchar(1), [WhsCode] nvarchar(50), [BaseType] int, [BaseEntry] int, [BaseLine] int, [LineTotal] float, [SlpCode] int, [U_rsaDesconto1] float, [U_rsaDesconto2] float, [U_rsaDesconto3] float, [U_rsaDesconto4] float, [U_MG_DescGrupo] nvarchar(100), [U_MG_DescCliente] nvarchar(100), [U_XX_Motivo] nvarchar(50), [U_XX_Localizacao] nvarchar(50), [U_XX_SSCC] nvarchar(50), PRIMARY KEY ([DocEntry], [LineNum]))
GO
CREATE TABLE [dbo].[OIGN] ([DocEntry] int NOT NULL PRIMARY KEY, [DocNum] int, [Series] int, [CardCode] nvarchar(50), [CardName] nvarchar(100), [Address] nvarchar(254), [ShipToCode] nvarchar(50), [Comments] nvarchar(254), [DocDate] datetime, [DocDueDate] datetime, [DocStatus] nvarchar(1), [SlpCode] int, [GroupNum] int, [EDocStatus] int, [U_MG_CodUser] nvarchar(50), [U_XX_MTR] nvarchar(50), [U_XX_PlAlg] nvarchar(50), [U_XX_NtDesc] nvarchar(254), [U_XX_Telefone] nvarchar(50), [U_XX_GLNOrigem] nvarchar(50), [U_XX_NrCont] nvarchar(50), [U_XX_NrPIP] nvarchar(50))
GO
CREATE TABLE [dbo].[IGN1] ([DocEntry] int NOT NULL, [LineNum] int NOT NULL, [ItemCode] nvarchar(50), [Dscription] nvarchar(100), [Quantity] float, [OpenQty] float, [LineStatus] nvarchar(1), [WhsCode] nvarchar(50), [BaseType] int, [BaseEntry] int, [BaseLine] int, [LineTotal] float, [SlpCode] int, [U_rsaDesconto1] float, [U_rsaDesconto2] float, [U_rsaDesconto3] float, [U_rsaDesconto4] float, [U_MG_DescGrupo] nvarchar(100), [U_MG_DescCliente] nvarchar(100), [U_XX_Motivo] nvarchar(50), [U_XX_Localizacao] nvarchar(50), [U_XX_SSCC] nvarchar(50), PRIMARY KEY ([DocEntry], [LineNum]))
GO
CREATE TABLE [dbo].[OWTQ] ([DocEntry] int NOT NULL PRIMARY KEY, [DocNum] int, [Series] int, [CardCode] nvarchar(50), [CardName] nvarchar(100), [Address] nvarchar(254), [Comments] nvarchar(254), [DocDate] datetime, [DocStatus] nvarchar(1), [Filler] nvarchar(50), [EDocStatus] int, [U_MG_CodUser] nvarchar(50), [U_XX_MTR] nvarchar(50), [U_XX_ArmOrigem] nvarchar(50), [U_XX_ArmDestino] nvarchar(50), [U_XX_PlAlg] nvarchar(50), [U_XX_NtDesc] nvarchar(254), [U_XX_Telefone] nvarchar(50), [U_XX_GLNOrigem] nvarchar(50), [U_XX_NrCont] nvarchar(50), [U_XX_NrPIP] nvarchar(50))
GO
CREATE TABLE [dbo].[WTQ1] ([DocEntry] int NOT NULL, [LineNum] int NOT NULL, [ItemCode] nvarchar(50), [Dscription] nvarchar(100), [Quantity] float, [OpenQty] float, [LineStatus] nvarchar(1), [WhsCode] nvarchar(50), [BaseType] int, [BaseEntry] int, [BaseLine] int, PRIMARY KEY ([DocEntry], [LineNum]))
GO
CREATE TABLE [dbo].[OWTR] ([DocEntry] int NOT NULL PRIMARY KEY, [DocNum] int, [Series] int, [CardCode] nvarchar(50), [CardName] nvarchar(100), [Address] nvarchar(254), [Comments] nvarchar(254), [DocDate] datetime, [DocStatus] nvarchar(1), [Filler] nvarchar(50), [EDocStatus] int, [U_MG_CodUser] nvarchar(50), [U_XX_MTR] nvarchar(50), [U_XX_ArmOrigem] nvarchar(50), [U_XX_ArmDestino] nvarchar(50), [U_XX_PlAlg] nvarchar(50), [U_XX_NtDesc] nvarchar(254), [U_XX_Telefone] nvarchar(50), [U_XX_GLNOrigem] nvarchar(50), [U_XX_NrCont] nvarchar(50), [U_XX_NrPIP] nvarchar(50))
GO
CREATE TABLE [dbo].[WTR1] ([DocEntry] int NOT NULL, [LineNum] int NOT NULL, [ItemCode] nvarchar(50), [Dscription] nvarchar(100), [Quantity] float, [OpenQty] float, [LineStatus] nvarchar(1), [WhsCode] nvarchar(50), [BaseType] int, [BaseEntry] int, [BaseLine] int, PRIMARY KEY ([DocEntry], [LineNum]))
GO
CREATE TABLE [dbo].[OWOR] ([DocEntry] int NOT NULL PRIMARY KEY, [DocNum] int, [Series] int, [ItemCode] nvarchar(50), [PlannedQty] float, [CmpltQty] float, [DueDate] datetime, [Status] nvarchar(1), [Type] nvarchar(1), [Warehouse] nvarchar(50))
GO
CREATE TABLE [dbo].[WOR1] ([DocEntry] int NOT NULL, [LineNum] int NOT NULL, [ItemCode] nvarchar(50), [BaseQty] float, [PlannedQty] float, [IssuedQty] float, [WhsCode] nvarchar(50), [IssueType] nvarchar(1), PRIMARY KEY ([DocEntry], [LineNum]))
GO
CREATE TABLE [dbo].[OITT] ([Code] nvarchar(50) NOT NULL PRIMARY KEY, [Qauntity] float)
GO
CREATE TABLE [dbo].[ITT1] ([Father] nvarchar(50) NOT NULL, [Code] nvarchar(50) NOT NULL, [Quantity] float, [Warehouse] nvarchar(50))
GO
-- seed for receiving and production: a purchase order, a production order with its components in stock, a bill of materials
INSERT INTO [dbo].[View_USR_Solretor2PRI_ENC_ComprasFornecedorCab] (NumDoc, Serie, Entidade, Nome, Morada, DataDoc, DataVencimento, Observacoes, StatusCab) VALUES ('1001', '2027', 'F001', N'Moagem do Norte, Lda', N'Rua da Fábrica 1, Porto', '01-12-2026', '31-12-2027', '', 0)
GO
INSERT INTO [dbo].[View_USR_Solretor2PRI_ENC_ComprasFornecedorLin] (IdLin, NumDoc, Serie, Artigo, Descricao, Armazem, Quantidade, PrecUnit, QtdPendenteEncLin, DataDoc, DataVencimento, Nome, Observacoes, StatusCab) VALUES (1001, '1001', '2027', 'MP001', N'Farinha de trigo T65', 'A01', 500, 0.45, 500, '01-12-2026', '31-12-2027', N'Moagem do Norte, Lda', '', 0)
GO
INSERT INTO [dbo].[USR_Solretor2PRI_View_Qtds_Encomenda_por_Linha] (Id, NumDoc, Artigo, Descricao, Armazem, DescArm, [Qtd.Dz], [Qtd.Satisfeita]) VALUES (1001, '1001', 'MP001', N'Farinha de trigo T65', 'A01', N'Armazém de matérias-primas', 500, 0)
GO
INSERT INTO [dbo].[USR_Solretor2PRI_View_DocumentosCompra] (Documento, Descricao) VALUES ('GR', 'Guia de Remessa')
GO
INSERT INTO [dbo].[View_USR_Solretor2PRI_Armazens] (Armazem, Descricao) VALUES ('A01', N'Armazém de matérias-primas')
GO
INSERT INTO [dbo].[USR_Solretor2_T2019_Localizacoes] (strT2019Codigo, strT2019Descricao) VALUES ('REC', N'Cais de receção')
GO
INSERT INTO [dbo].[USR_Solretor2_T2019_Localizacoes] (strT2019Codigo, strT2019Descricao) VALUES ('PRD', N'Linha de produção')
GO
INSERT INTO [dbo].[USR_Solretor2_T2008_LinhasDeProducao] (strT2008CodBotao, strT2008Abreviatura, strT2008Descricao) VALUES ('E1', 'L1', 'Linha 1')
GO
INSERT INTO [dbo].[USR_Solretor2_T2010_ModulosRastreio] ([strT2010Codigo], [strT2010Descrição]) VALUES ('2.01', N'Recepção - Entradas')
GO
INSERT INTO [dbo].[USR_Solretor2_T2010_ModulosRastreio] ([strT2010Codigo], [strT2010Descrição]) VALUES ('5.03', N'Produção Pesagens')
GO
INSERT INTO [dbo].[OWHS] (WhsCode, WhsName) VALUES ('01', N'Armazém geral')
GO
INSERT INTO [dbo].[OITM] (ItemCode, ItemName, CodeBars, DfltWH, ManBtchNum, OnHand, U_XX_ITF14) VALUES ('PA001', N'Pão de forma 500g', '5601234000123', '01', 'Y', 0, '15601234000120')
GO
INSERT INTO [dbo].[OITM] (ItemCode, ItemName, DfltWH, ManBtchNum, OnHand) VALUES ('MP001', N'Farinha de trigo T65', '01', 'Y', 100)
GO
INSERT INTO [dbo].[OITW] (ItemCode, WhsCode, OnHand) VALUES ('MP001', '01', 100)
GO
INSERT INTO [dbo].[OITT] (Code, Qauntity) VALUES ('PA001', 1)
GO
INSERT INTO [dbo].[ITT1] (Father, Code, Quantity, Warehouse) VALUES ('PA001', 'MP001', 0.3, '01')
GO
INSERT INTO [dbo].[NNM1] (Series, ObjectCode, SeriesName, NextNumber) VALUES (27202, '202', '27-PROD', 1)
GO
INSERT INTO [dbo].[OWOR] (DocEntry, DocNum, ItemCode, PlannedQty, CmpltQty, Status, Type, Warehouse) VALUES (1, 1, 'PA001', 100, 0, 'R', 'S', '01')
GO
INSERT INTO [dbo].[WOR1] (DocEntry, LineNum, ItemCode, BaseQty, PlannedQty, IssuedQty, WhsCode, IssueType) VALUES (1, 0, 'MP001', 0.3, 30, 0, '01', 'M')
GO
INSERT INTO [dbo].[USR_Solretor2_M2003_SSCC_Cab] (strM2003ArtigoCodigo, strM2003ArtigoDescricao, strM2003IA_00_SSCC, strM2003IA_10_Lote, strM2003IA_15_DataMinimaValidade, fltM2003QuantidadeInicial, fltM2003QtdActual, strCodArmazem, strM2003Modulo, dtmM2003DataHoraEntArmazem) VALUES ('MP001', N'Farinha de trigo T65', '356099990000000017', 'LF-001', '271231', 100, 100, '01', '2.01', '20261201 08:00:00')
GO
CREATE TABLE [dbo].[IBT1] ([BatchNum] nvarchar(50), [ItemCode] nvarchar(50), [WhsCode] nvarchar(50), [BaseType] int, [BaseEntry] int, [BaseLinNum] int, [Quantity] float, [ExpDate] datetime)
GO
CREATE TABLE [dbo].[@XX_MOTIVODEVOLUCAO] ([Code] nvarchar(50) NOT NULL PRIMARY KEY, [Name] nvarchar(100), [U_MG_ClienteForn] nvarchar(1))
GO
CREATE TABLE [dbo].[@XX_ARMAZENSEXTERNOS] ([Code] nvarchar(50) NOT NULL PRIMARY KEY, [Name] nvarchar(100), [U_XX_CodPN] nvarchar(50), [U_XX_MoradaPN] nvarchar(50))
GO
-- stock reconciliation: Be-Trace pallets against the ERP's stock and batch movements (receipts and transfers in, issues, deliveries and transfers out)
CREATE VIEW [dbo].[USR_Solretor2PRI_View_QtdGeralArtigoERP] AS SELECT ItemCode AS Artigo, OnHand AS QuantidadeStock FROM OITM
GO
CREATE VIEW [dbo].[USR_Solretor2PRI_View_StockBeTraceERP] AS SELECT S.Artigo, I.ItemName AS Descricao, I.CodeBars AS CodBarras, S.LoteArtigo, S.Armazem, S.Armazem AS ArmERP, SUM(S.BT) AS StockBeTrace, SUM(S.ERP) AS StockERP FROM (SELECT strM2003ArtigoCodigo AS Artigo, strM2003IA_10_Lote AS LoteArtigo, strCodArmazem AS Armazem, fltM2003QtdActual AS BT, 0 AS ERP FROM USR_Solretor2_M2003_SSCC_Cab WHERE bitM2003Eliminado IS NULL UNION ALL SELECT ItemCode, BatchNum, WhsCode, 0, CASE WHEN BaseType IN (59, 67) THEN Quantity ELSE -Quantity END FROM IBT1 WHERE BaseType IN (15, 59, 60, 67) UNION ALL SELECT B.ItemCode, B.BatchNum, T.Filler, 0, -B.Quantity FROM IBT1 B INNER JOIN OWTR T ON T.DocEntry = B.BaseEntry WHERE B.BaseType = 67) S LEFT JOIN OITM I ON I.ItemCode = S.Artigo GROUP BY S.Artigo, I.ItemName, I.CodeBars, S.LoteArtigo, S.Armazem
GO
-- demonstration data for Expedição › Picking de Expedição: sales order 100900 of 80 dozen, two open SSCCs of 40 and their lots
INSERT INTO [dbo].[OCRD] ([CardCode], [CardName], [Country]) VALUES ('CLI900', 'Cliente de demonstração', 'PT')
GO
INSERT INTO [dbo].[OITM] ([ItemCode], [ItemName], [DfltWH], [ManBtchNum], [OnHand], [QryGroup1]) VALUES ('OVO-L12', 'Ovos classe L (dúzia)', '01', 'Y', 80, 'N')
GO
INSERT INTO [dbo].[OITM] ([ItemCode], [ItemName], [DfltWH], [ManBtchNum], [OnHand], [QryGroup1]) VALUES ('PAL-EUR', 'Palete europeia', '01', 'N', 20, 'Y')
GO
INSERT INTO [dbo].[OITW] ([ItemCode], [WhsCode], [OnHand]) VALUES ('OVO-L12', '01', 80)
GO
INSERT INTO [dbo].[OITW] ([ItemCode], [WhsCode], [OnHand]) VALUES ('PAL-EUR', '01', 20)
GO
INSERT INTO [dbo].[ORDR] ([DocEntry], [DocNum], [CardCode], [CardName], [Address], [DocDueDate], [DocStatus]) VALUES (900, 100900, 'CLI900', 'Cliente de demonstração', 'Rua da Demonstração 1', '2026-12-31', 'O')
GO
INSERT INTO [dbo].[RDR1] ([DocEntry], [LineNum], [ItemCode], [Dscription], [Quantity], [OpenQty], [LineStatus], [WhsCode], [LineTotal]) VALUES (900, 0, 'OVO-L12', 'Ovos classe L (dúzia)', 80, 80, 'O', '01', 96)
GO
INSERT INTO [dbo].[USR_Solretor2_M2003_SSCC_Cab] ([strM2003IA_00_SSCC], [strM2003ArtigoCodigo], [strM2003ArtigoDescricao], [intM2003ArtigoId], [strM2003IA_01_GTIN], [strM2003IA_10_Lote], [strM2003IA_15_DataMinimaValidade], [strM2003IA_30_Quantidade], [fltM2003QuantidadeInicial], [fltM2003QtdActual], [intM2003QtdUnCx], [intM2003QtdEmUnidades], [strCodArmazem], [dtmM2003DataRegisto], [dtmM2003Abertura]) VALUES ('356000000000900018', 'OVO-L12', 'Ovos classe L (dúzia)', 1, '05600000000900', 'L2601', '2026-12-31', '40', 40, 40, 12, 480, '01', '2026-01-05 08:00:00', '2026-01-05 08:00:00')
GO
INSERT INTO [dbo].[USR_Solretor2_M2005_Lotes] ([strM2005Lote], [StrM2005CodArtigo], [dtmM2005DataValidadeMin], [dtmM2005DataValidadeMax], [dtmM2005DataRegisto]) VALUES ('L2601', 'OVO-L12', '2026-12-31', '2026-12-31', '2026-01-05 08:00:00')
GO
INSERT INTO [dbo].[USR_Solretor2_M2003_SSCC_Cab] ([strM2003IA_00_SSCC], [strM2003ArtigoCodigo], [strM2003ArtigoDescricao], [intM2003ArtigoId], [strM2003IA_01_GTIN], [strM2003IA_10_Lote], [strM2003IA_15_DataMinimaValidade], [strM2003IA_30_Quantidade], [fltM2003QuantidadeInicial], [fltM2003QtdActual], [intM2003QtdUnCx], [intM2003QtdEmUnidades], [strCodArmazem], [dtmM2003DataRegisto], [dtmM2003Abertura]) VALUES ('356000000000900025', 'OVO-L12', 'Ovos classe L (dúzia)', 1, '05600000000900', 'L2602', '2026-12-31', '40', 40, 40, 12, 480, '01', '2026-01-05 08:00:00', '2026-01-05 08:00:00')
GO
INSERT INTO [dbo].[USR_Solretor2_M2005_Lotes] ([strM2005Lote], [StrM2005CodArtigo], [dtmM2005DataValidadeMin], [dtmM2005DataValidadeMax], [dtmM2005DataRegisto]) VALUES ('L2602', 'OVO-L12', '2026-12-31', '2026-12-31', '2026-01-05 08:00:00')
GO
