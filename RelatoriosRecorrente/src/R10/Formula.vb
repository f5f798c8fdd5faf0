' Adds up per-row integer counters into column totals for report output. Callers fill ListaDados
' with Dados rows, and each row carries a name, a NumProcesso text, fifteen numbered groups of
' three counters (FJ, FI, FT) and a Total group. Each read-only Sum_ property on Formula adds one
' counter across every row in the list. No state beyond the list is kept: every total is
' recomputed by LINQ on each read. Adding, removing or editing rows therefore changes the next
' value read, with no refresh call needed.
Namespace R10

    ''' <summary>
    ''' Holds no cached totals, so every Sum_ getter walks the whole list. Reading all forty-eight
    ''' totals (sixteen groups of three) on a list of n rows makes 48 separate passes of n items
    ''' each.
    ''' </summary>
    Public Class Formula

#Region " Propriedades "

        ''' <summary>
        ''' Starts as an empty list, so every Sum_ returns 0 before any row is added. The setter is
        ''' public: assigning Nothing makes any later Sum_ read throw ArgumentNullException from
        ''' Enumerable.Sum. A Nothing element inside the list throws NullReferenceException when the
        ''' lambda reads its field.
        ''' </summary>
        Public Property ListaDados As New List(Of Dados)

#End Region

        ''' <summary>
        ''' One input row. Every counter defaults to 0, so a row that sets only some groups adds 0
        ''' to the totals of the rest. The counters are plain settable integers with no range
        ''' checks, so a negative value is accepted and lowers the matching total.
        ''' </summary>
        Public Class Dados

            ''' <summary>
            ''' Text label for the row. No total reads it.
            ''' </summary>
            Public Property Nome As String



            ''' <summary>
            ''' First of fifteen numbered groups, each with the same three counters. The getters on
            ''' Formula follow the pattern Sum_DiscN_XX and pair with these fields only by name, so
            ''' a new group needs three fields here and three matching getters below.
            ''' </summary>
            Public Property Disc1_FJ As Integer
            Public Property Disc1_FI As Integer
            Public Property Disc1_FT As Integer

            Public Property Disc2_FJ As Integer
            Public Property Disc2_FI As Integer
            Public Property Disc2_FT As Integer

            Public Property Disc3_FJ As Integer
            Public Property Disc3_FI As Integer
            Public Property Disc3_FT As Integer

            Public Property Disc4_FJ As Integer
            Public Property Disc4_FI As Integer
            Public Property Disc4_FT As Integer

            Public Property Disc5_FJ As Integer
            Public Property Disc5_FI As Integer
            Public Property Disc5_FT As Integer

            Public Property Disc6_FJ As Integer
            Public Property Disc6_FI As Integer
            Public Property Disc6_FT As Integer

            Public Property Disc7_FJ As Integer
            Public Property Disc7_FI As Integer
            Public Property Disc7_FT As Integer

            Public Property Disc8_FJ As Integer
            Public Property Disc8_FI As Integer
            Public Property Disc8_FT As Integer

            Public Property Disc9_FJ As Integer
            Public Property Disc9_FI As Integer
            Public Property Disc9_FT As Integer

            Public Property Disc10_FJ As Integer
            Public Property Disc10_FI As Integer
            Public Property Disc10_FT As Integer

            Public Property Disc11_FJ As Integer
            Public Property Disc11_FI As Integer
            Public Property Disc11_FT As Integer

            Public Property Disc12_FJ As Integer
            Public Property Disc12_FI As Integer
            Public Property Disc12_FT As Integer

            Public Property Disc13_FJ As Integer
            Public Property Disc13_FI As Integer
            Public Property Disc13_FT As Integer

            Public Property Disc14_FJ As Integer
            Public Property Disc14_FI As Integer
            Public Property Disc14_FT As Integer

            Public Property Disc15_FJ As Integer
            Public Property Disc15_FI As Integer
            Public Property Disc15_FT As Integer

            ''' <summary>
            ''' The Total group is stored, not computed: nothing here adds Disc1 through Disc15 into
            ''' it, so it holds only what the caller assigned. For example, a row with Disc1_FJ = 2
            ''' and Disc2_FJ = 3 still has Total_FJ = 0 unless the caller sets it to 5.
            ''' </summary>
            Public Property Total_FJ As Integer
            Public Property Total_FI As Integer
            Public Property Total_FT As Integer

            ''' <summary>
            ''' Kept as text and, like Nome, carried with the row without entering any total.
            ''' </summary>
            Public Property NumProcesso As String

        End Class


        ''' <summary>
        ''' Enumerable.Sum over Integer uses checked addition. If the running total passes
        ''' Integer.MaxValue (2,147,483,647), the getter throws OverflowException instead of
        ''' wrapping around. Rows with Disc1_FI of 4, 0 and 7 give 11, and an empty list gives 0.
        ''' </summary>
        Public ReadOnly Property Sum_Disc1_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc1_FI)
            End Get
        End Property
        ''' <summary>
        ''' Within each group the getters are declared in the order FI, FJ, FT, while the Dados
        ''' fields run FJ, FI, FT. Only the names tie them together, so either side can be reordered
        ''' as long as each getter's lambda still reads the field its own name ends with.
        ''' </summary>
        Public ReadOnly Property Sum_Disc1_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc1_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc1_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc1_FT)
            End Get
        End Property

        ''' <summary>
        ''' Same pattern as group 1, with the lambda reading the Disc2 field. Copying a getter to
        ''' make a new one means changing both the property name and the field in the lambda, or two
        ''' totals will silently report the same column.
        ''' </summary>
        Public ReadOnly Property Sum_Disc2_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc2_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc2_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc2_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc2_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc2_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc3_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc3_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc3_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc3_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc3_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc3_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc4_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc4_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc4_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc4_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc4_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc4_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc5_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc5_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc5_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc5_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc5_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc5_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc6_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc6_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc6_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc6_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc6_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc6_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc7_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc7_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc7_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc7_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc7_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc7_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc8_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc8_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc8_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc8_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc8_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc8_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc9_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc9_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc9_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc9_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc9_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc9_FT)
            End Get
        End Property

        ''' <summary>
        ''' From group 10 on, the names gain a second digit. A text search for "Disc1_" does not
        ''' match Disc10_ through Disc15_, but a search for "Disc1" without the underscore matches
        ''' all six groups.
        ''' </summary>
        Public ReadOnly Property Sum_Disc10_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc10_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc10_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc10_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc10_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc10_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc11_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc11_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc11_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc11_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc11_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc11_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc12_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc12_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc12_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc12_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc12_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc12_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc13_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc13_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc13_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc13_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc13_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc13_FT)
            End Get
        End Property

        Public ReadOnly Property Sum_Disc14_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc14_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc14_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc14_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc14_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc14_FT)
            End Get
        End Property


        ''' <summary>
        ''' Sum_Disc15_FI, FJ and FT are the last numbered totals and close the fifteen-group
        ''' pattern started at Sum_Disc1_FI.
        ''' </summary>
        Public ReadOnly Property Sum_Disc15_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc15_FI)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc15_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc15_FJ)
            End Get
        End Property
        Public ReadOnly Property Sum_Disc15_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Disc15_FT)
            End Get
        End Property

        ''' <summary>
        ''' Adds the stored Total_FI of each row. It equals Sum_Disc1_FI through Sum_Disc15_FI added
        ''' together only when every row's Total_FI was filled with the sum of that row's FI
        ''' counters.
        ''' </summary>
        Public ReadOnly Property Sum_Total_FI As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Total_FI)
            End Get
        End Property
        ''' <summary>
        ''' Same rule as Sum_Total_FI, applied to the stored Total_FJ values. It can disagree with
        ''' the per-group FJ totals whenever any row's Total_FJ was left at 0 or set by hand.
        ''' </summary>
        Public ReadOnly Property Sum_Total_FJ As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Total_FJ)
            End Get
        End Property
        ''' <summary>
        ''' Last of the forty-eight totals. Like the others, it has no setter, so the only way to
        ''' change a reported figure is to change the rows in ListaDados before reading it.
        ''' </summary>
        Public ReadOnly Property Sum_Total_FT As Integer
            Get
                Return ListaDados.Sum(Function(x) x.Total_FT)
            End Get
        End Property
    End Class

End Namespace
