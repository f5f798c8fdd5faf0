''' <summary>
''' Exposes a student's record as read-only properties, filled through LoadAluno from a process
''' number. The date of birth is a String, while BI and the three tax numbers are Integers, so
''' leading zeros cannot be kept in them.
''' </summary>
Public Interface IEntidade
    ReadOnly Property PK_Alunos As Integer
    ReadOnly Property Processo As Integer
    ReadOnly Property Nome As String
    ReadOnly Property DataNascimento As String
    ReadOnly Property Idade As Integer
    ReadOnly Property Pai As String
    ReadOnly Property Mae As String
    ReadOnly Property N_Benef As String
    ReadOnly Property Cedula As String
    ReadOnly Property Passaporte As String
    ReadOnly Property NIB As String
    ReadOnly Property BI As Integer
    ReadOnly Property NFiscal As Integer
    ReadOnly Property NFiscalPai As Integer
    ReadOnly Property NFiscalMae As Integer
    ReadOnly Property Existe As Boolean
    Sub LoadAluno(processo As Integer)
End Interface
