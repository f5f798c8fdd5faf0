Namespace Sige3ws36
    
    ''' <summary>
    ''' Account kinds exchanged with the web service. XmlTypeAttribute ties these enums to the XML
    ''' type in the tempuri namespace, and XML serialization writes member names rather than
    ''' numbers, so renaming a member changes what is sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum ContaTipos
        
        ''' <summary>
        ''' Here Seleccionar is 0, while in ProdutoTipos it is 15.
        ''' </summary>
        Seleccionar = 0
        
        Normal = 1
        
        Subsidiada = 2
        
        Artigos_de_apoio = 3
        
        Livros = 4
        
        SMS = 5
        
        AutoConsumo = 6
        
        Suplementos = 7
        
        VisitasEstudo = 8
    End Enum
    
    ''' <summary>
    ''' Weekdays numbered from 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum DiasSemana
        
        ''' <summary>
        ''' Only Domingo has an explicit value, and each later member adds 1, so Segunda is 1 and
        ''' Sabado is 6. This matches the Sunday-first numbering of System.DayOfWeek.
        ''' </summary>
        Domingo = 0
        
        Segunda
        
        Terca
        
        Quarta
        
        Quinta
        
        Sexta
        
        Sabado
    End Enum
    
    ''' <summary>
    ''' Kinds of document line, numbered 0 to 7 without gaps.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum DocumentoLinhaTipos
        
        Normal = 0
        
        Texto = 1
        
        Valor = 2
        
        Contabilidade = 3
        
        Encomenda = 4
        
        Entrada = 5
        
        DescontoFinanceiro = 6
        
        Adiantamento = 7
    End Enum
    
    ''' <summary>
    ''' Stock movement kinds. Entrada and Saida come first, then their adjustment forms, then
    ''' returns, correction and opening stock.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum ProdutoIOTipo
        
        Entrada = 0
        
        Saida = 1
        
        RegularizacaoEntrada = 2
        
        RegularizacaoSaida = 3
        
        Devolucao = 4
        
        CorreccaoStock = 5
        
        DevolucaoAFornecedor = 6
        
        StockInicial = 7
    End Enum
    
    ''' <summary>
    ''' Product kinds with explicit values 0 to 15.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum ProdutoTipos
        
        Produto = 0
        
        Servico = 1
        
        Refeicao = 2
        
        Prolongamento = 3
        
        Prolongamento_Avulso = 4
        
        Bus_Ticket = 5
        
        Bus_Passe = 6
        
        Bilhete = 7
        
        Transportes = 8
        
        Parque_PrePago = 9
        
        Parque_PosPago = 10
        
        Outros = 11
        
        Comparticipacoes = 12
        
        MateriaPrima = 13
        
        AluguerEspacosAcessoPontual = 14
        
        ''' <summary>
        ''' The "select" placeholder sits at the end of this list, not at 0, so code that treats 0
        ''' as "nothing chosen" would read it as Produto.
        ''' </summary>
        Seleccionar = 15
    End Enum
    
End Namespace
