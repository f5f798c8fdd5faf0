' Holds a list of rows, each with sixty-four integer columns, and exposes one read-only sum for
' each of those columns, so a report can show column totals under the rows. Each Sum_ property
' runs a LINQ Sum over ListaDados every time it is read, with no cached result. A caller fills
' ListaDados first and can then read the sums in any order. Every sum reflects the list as it is
' at the moment of the read. Nome and NumProcesso are carried on each row but are never summed.
Namespace R07
''' <summary>
''' Keeps no state besides ListaDados, so two instances that share one list also report the same
''' sums.
''' </summary>
Public Class Formula
    ''' <summary>
    ''' Starts as an empty list, so every Sum_ property returns 0 before any row is added. The
    ''' setter can replace the list, and setting it to Nothing makes every Sum_ getter throw
    ''' ArgumentNullException from Enumerable.Sum. A Nothing element in the list makes the lambda
    ''' throw NullReferenceException when any sum is read.
    ''' </summary>
    Public Property ListaDados() As New List(Of Dados)
    ''' <summary>
    ''' Each getter walks the whole list on every access, so reading all sixty-four sums costs
    ''' sixty-four passes over the rows. For two rows whose Disc1_1 values are 3 and 5, this returns
    ''' 8. The Integer overload of Enumerable.Sum uses checked addition, so a total above
    ''' Integer.MaxValue throws OverflowException and does not wrap.
    ''' </summary>
    Public ReadOnly Property Sum_Disc1_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc1_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc1_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc1_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc1_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc1_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc1_T As Integer
        Get
            ' Sums each row's stored Disc1_T as it stands and does not add up Disc1_1, Disc1_2 and
            ' Disc1_3. It therefore matches Sum_Disc1_1 + Sum_Disc1_2 + Sum_Disc1_3 only when
            ' every row's Disc1_T was filled as that row's own sum.
            Return ListaDados.Sum(Function(x) x.Disc1_T)
        End Get
    End Property
    ''' <summary>
    ''' The pattern of the first group repeats for every group up to 15. Each group has three
    ''' numbered columns and a _T column, and each property reads the Dados field with the same
    ''' suffix. A new column needs both a field in Dados and a matching property here, because
    ''' nothing generates one from the other.
    ''' </summary>
    Public ReadOnly Property Sum_Disc2_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc2_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc2_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc2_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc2_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc2_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc2_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc2_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc3_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc3_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc3_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc3_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc3_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc3_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc3_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc3_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc4_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc4_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc4_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc4_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc4_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc4_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc4_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc4_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc5_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc5_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc5_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc5_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc5_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc5_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc5_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc5_T)
        End Get
    End Property
    ''' <summary>
    ''' The getters do not depend on one another, so a mistyped field in one lambda, such as a Disc6
    ''' property reading a Disc7 field, would compile and only show up as a wrong figure in the
    ''' output.
    ''' </summary>
    Public ReadOnly Property Sum_Disc6_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc6_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc6_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc6_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc6_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc6_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc6_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc6_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc7_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc7_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc7_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc7_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc7_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc7_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc7_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc7_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc8_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc8_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc8_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc8_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc8_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc8_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc8_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc8_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc9_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc9_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc9_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc9_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc9_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc9_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc9_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc9_T)
        End Get
    End Property
    ''' <summary>
    ''' Groups with two-digit numbers follow the same suffix rule, with the group number before the
    ''' underscore and the column after it.
    ''' </summary>
    Public ReadOnly Property Sum_Disc10_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc10_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc10_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc10_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc10_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc10_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc10_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc10_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc11_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc11_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc11_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc11_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc11_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc11_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc11_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc11_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc12_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc12_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc12_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc12_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc12_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc12_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc12_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc12_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc13_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc13_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc13_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc13_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc13_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc13_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc13_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc13_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc14_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc14_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc14_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc14_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc14_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc14_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc14_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc14_T)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc15_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc15_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc15_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc15_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc15_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc15_3)
        End Get
    End Property
    Public ReadOnly Property Sum_Disc15_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Disc15_T)
        End Get
    End Property
    ''' <summary>
    ''' Sums each row's stored Total_1 field. It is not rebuilt from the Disc columns, so it agrees
    ''' with the matching Disc sums only if each row's Total_1 was set from them when the row was
    ''' built.
    ''' </summary>
    Public ReadOnly Property Sum_Total_1 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Total_1)
        End Get
    End Property
    Public ReadOnly Property Sum_Total_2 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Total_2)
        End Get
    End Property
    Public ReadOnly Property Sum_Total_3 As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Total_3)
        End Get
    End Property
    ''' <summary>
    ''' The overall figure is the sum of the rows' Total_T values, with the same checked overflow
    ''' and empty-list result of 0 as every other property here.
    ''' </summary>
    Public ReadOnly Property Sum_Total_T As Integer
        Get
            Return ListaDados.Sum(Function(x) x.Total_T)
        End Get
    End Property
    ''' <summary>
    ''' Nested inside Formula, so code outside refers to it as Formula.Dados. It is a plain mutable
    ''' row with only auto-properties and no validation, so any integer, negative or zero, goes
    ''' straight into the sums.
    ''' </summary>
    Public Class Dados
        ''' <summary>
        ''' Not read by any property of Formula, so its value does not affect any sum.
        ''' </summary>
        Public Property Nome As String
        ''' <summary>
        ''' Every integer field defaults to 0, so a row that leaves a column unset adds nothing to
        ''' that column's sum and raises no error.
        ''' </summary>
        Public Property Disc1_1 As Integer
        Public Property Disc1_2 As Integer
        Public Property Disc1_3 As Integer
        ''' <summary>
        ''' The _T field of each group is stored independently of the three numbered fields before
        ''' it. Setting Disc1_1 does not update Disc1_T.
        ''' </summary>
        Public Property Disc1_T As Integer
        Public Property Disc2_1 As Integer
        Public Property Disc2_2 As Integer
        Public Property Disc2_3 As Integer
        Public Property Disc2_T As Integer
        Public Property Disc3_1 As Integer
        Public Property Disc3_2 As Integer
        Public Property Disc3_3 As Integer
        Public Property Disc3_T As Integer
        Public Property Disc4_1 As Integer
        Public Property Disc4_2 As Integer
        Public Property Disc4_3 As Integer
        Public Property Disc4_T As Integer
        Public Property Disc5_1 As Integer
        Public Property Disc5_2 As Integer
        Public Property Disc5_3 As Integer
        Public Property Disc5_T As Integer
        Public Property Disc6_1 As Integer
        Public Property Disc6_2 As Integer
        Public Property Disc6_3 As Integer
        Public Property Disc6_T As Integer
        Public Property Disc7_1 As Integer
        Public Property Disc7_2 As Integer
        Public Property Disc7_3 As Integer
        Public Property Disc7_T As Integer
        Public Property Disc8_1 As Integer
        Public Property Disc8_2 As Integer
        Public Property Disc8_3 As Integer
        Public Property Disc8_T As Integer
        Public Property Disc9_1 As Integer
        Public Property Disc9_2 As Integer
        Public Property Disc9_3 As Integer
        Public Property Disc9_T As Integer
        ''' <summary>
        ''' The field names here must match the lambdas in Formula exactly, since each Sum_ getter
        ''' selects its field by name through a compiled lambda. Renaming a field breaks the build
        ''' there rather than failing at run time.
        ''' </summary>
        Public Property Disc10_1 As Integer
        Public Property Disc10_2 As Integer
        Public Property Disc10_3 As Integer
        Public Property Disc10_T As Integer
        Public Property Disc11_1 As Integer
        Public Property Disc11_2 As Integer
        Public Property Disc11_3 As Integer
        Public Property Disc11_T As Integer
        Public Property Disc12_1 As Integer
        Public Property Disc12_2 As Integer
        Public Property Disc12_3 As Integer
        Public Property Disc12_T As Integer
        Public Property Disc13_1 As Integer
        Public Property Disc13_2 As Integer
        Public Property Disc13_3 As Integer
        Public Property Disc13_T As Integer
        Public Property Disc14_1 As Integer
        Public Property Disc14_2 As Integer
        Public Property Disc14_3 As Integer
        Public Property Disc14_T As Integer
        Public Property Disc15_1 As Integer
        Public Property Disc15_2 As Integer
        Public Property Disc15_3 As Integer
        Public Property Disc15_T As Integer
        ''' <summary>
        ''' Like the _T fields, the four Total fields are independent values whose consistency with
        ''' the Disc fields depends entirely on the code that fills the row.
        ''' </summary>
        Public Property Total_1 As Integer
        Public Property Total_2 As Integer
        Public Property Total_3 As Integer
        Public Property Total_T As Integer
        ''' <summary>
        ''' Kept on the row but never aggregated. Rows that share a NumProcesso are still counted
        ''' separately in every sum, because nothing groups or removes duplicates.
        ''' </summary>
        Public Property NumProcesso As Integer
    End Class
End Class
End Namespace
