Option Strict Off
Option Explicit On

' The typed Crystal reports that TelsaTra uses, in the shape of the others
' (R32_Certificado.Designer.vb…); their .rpt resource names come from the class name (ReportClass).
' Their callers only create them, feed them (formula fields, tables, subreports) and export them.

' Caller: TelsaTra R01.vb
Public Class R01_RelacaoTurma
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra DirectorTurmaTalnetec.vb
Public Class R02_ComunicacaoEncarregadosEducacao
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R03.vb
Public Class R03_RegistoSumariosPorData
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R04.vb
Public Class R04_RegistoSumariosPorDisciplina
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R05.vb
Public Class R05_RegistoComportamentosPorAluno
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R06.vb
Public Class R06_RegistoComportamentosPorDocente
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R07.vb
Public Class R07_MapaFaltasAnual
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R08.vb
Public Class R08_RelacaoTurma
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R09.vb
Public Class R09_RelacaoFaltasInjustificadasPorDia
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R10.vb
Public Class R10_MapaFaltasMedidasCorrectivas
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R11.vb
Public Class R11_RelacaoFaltasPorTurma
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R12.vb
Public Class R12_List_Alunos
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R13.vb
Public Class R13_ListagemAlunosExame_A3
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R14.vb
Public Class R14_PautaAvaliacaoFinal
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R14.vb
Public Class R14_PautaAvaliacaoFinalSemFaltas
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R15.vb
Public Class R15_CertidaoMatricula
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R16.vb
Public Class R16_Horario_Turma
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R17.vb
Public Class R17_PautaAvaliacao
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R17.vb
Public Class R17_PautaAvaliacaoSemFaltas
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R18.vb
Public Class R18_PautaFrequencia
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R19.vb
Public Class R19_PedidoActualizacaoDados
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R20.vb
Public Class R20_FichaIndividualAluno
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R21.vb
Public Class R21_FichaInformacao
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R22.vb
Public Class R22_Acta
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R22.vb
Public Class R22_Acta_Com_Pagina_Ass_Prof
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R23.vb
Public Class R23_Registo_Individual
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R24.vb/R25.vb/R34.vb
Public Class R24_PautaDeChamada
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R33.vb
Public Class R33_CertificadoHabilitacoes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R35.vb
Public Class R34_Diploma
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra JErrosProgressBar.vb
Public Class R97_RelatorioErrosTexto
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra frmLogin.vb
Public Class R98_RelatorioErros
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra PLic.vb
Public Class R99_PedidoLicenciamento
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R36.vb
Public Class SEC008_Requerimento
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R38.vb
Public Class registoBio1
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R38.vb
Public Class registoBio2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

' Caller: TelsaTra R41.vb
Public Class P114_DeclaracaoMatriculaTransp
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
