Partial Class R101

    Inherits Telerik.Reporting.Report

    Friend WithEvents TextBox360 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox9 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox368 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox25 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox373 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox46 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox378 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox51 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox383 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox55 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox388 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox60 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox168 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox179 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox201 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox183 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox181 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox187 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox185 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox191 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox189 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox195 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox193 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox199 As Telerik.Reporting.TextBox

    Friend WithEvents Table2 As Telerik.Reporting.Table

    Friend WithEvents TextBox70 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox72 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox74 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox76 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox78 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox80 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox148 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox175 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox82 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox120 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox128 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox126 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox124 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox122 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox130 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox134 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox140 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox138 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox136 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox132 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox150 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox152 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox146 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox144 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox142 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox158 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox160 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox162 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox164 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox156 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox154 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox176 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox174 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox172 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox170 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox166 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox69 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox71 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox73 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox79 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox77 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox75 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox177 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox81 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox83 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox127 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox125 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox123 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox121 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox129 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox133 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox139 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox137 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox135 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox131 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox141 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox143 As Telerik.Reporting.TextBox

    Friend WithEvents TextBox145 As Telerik.Reporting.TextBox

End Class
