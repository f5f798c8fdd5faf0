' Defines a nested part of the report that holds only data and has no logic. It holds one record
' with numbered header values, including Disciplina1–6 and AverbamentoFinal1–6, and a list of
' rows. Each row holds six parallel groups of string fields, and the suffixes 1–6 match the header
' suffixes. Every value is a String, so dates, marks and absence counts must already be formatted
' as text when they are assigned.
Partial Public Class R101
    Inherits Telerik.Reporting.Report

    Partial Public Class Formula
        Inherits Construtor

        Partial Public Class RegistoIndividualPercursoEscolar
            Public Property CFD6 As String
            Public Property AverbamentoFinal1 As String
            Public Property AverbamentoFinal2 As String
            Public Property AverbamentoFinal3 As String
            Public Property AverbamentoFinal4 As String
            Public Property AverbamentoFinal5 As String
            Public Property AverbamentoFinal6 As String
            ''' <summary>
            ''' These auto-properties start as Nothing, and nothing here fills in a default, so an
            ''' unset heading stays Nothing rather than empty text.
            ''' </summary>
            Public Property Disciplina1 As String
            Public Property Disciplina2 As String
            Public Property Disciplina3 As String
            Public Property Disciplina4 As String
            Public Property Disciplina5 As String
            Public Property Disciplina6 As String
            ''' <summary>
            ''' This list is not created here and stays Nothing until a caller assigns one, so
            ''' calling Linhas.Add first would throw a NullReferenceException.
            ''' </summary>
            Public Property Linhas As List(Of LinhasRegistoIndividualPercursoEscolar)

            ''' <summary>
            ''' Each row holds six slots of Modulo, Regime, Classificacao, Data, Faltas and
            ''' Averbamento, so one list item feeds all six numbered columns at once.
            ''' </summary>
            Public Class LinhasRegistoIndividualPercursoEscolar
                Public Property Modulo1 As String
                Public Property Regime1 As String
                Public Property Classificacao1 As String
                Public Property Data1 As String
                Public Property Faltas1 As String
                Public Property Averbamento1 As String

                Public Property Modulo2 As String
                Public Property Regime2 As String
                Public Property Classificacao2 As String
                Public Property Data2 As String
                Public Property Faltas2 As String
                Public Property Averbamento2 As String

                Public Property Modulo3 As String
                Public Property Regime3 As String
                Public Property Classificacao3 As String
                Public Property Data3 As String
                Public Property Faltas3 As String
                Public Property Averbamento3 As String

                Public Property Modulo4 As String
                Public Property Regime4 As String
                Public Property Classificacao4 As String
                Public Property Data4 As String
                Public Property Faltas4 As String
                Public Property Averbamento4 As String

                Public Property Modulo5 As String
                Public Property Regime5 As String
                Public Property Classificacao5 As String
                Public Property Data5 As String
                Public Property Faltas5 As String
                Public Property Averbamento5 As String

                Public Property Modulo6 As String
                Public Property Regime6 As String
                Public Property Classificacao6 As String
                Public Property Data6 As String
                Public Property Faltas6 As String
                Public Property Averbamento6 As String

            End Class

        End Class

    End Class

End Class
