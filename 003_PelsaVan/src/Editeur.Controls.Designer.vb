' Controls and fields that Editeur's code uses and its other files do not declare: text boxes
' declared alike in Transfers_2014_Form, formation tables declared alike in Teams_2014_Form, and
' further check boxes, labels and a table.
Partial Class Editeur
    Inherits PESLib.Player.FormExtended

    Friend WithEvents CheckBox76 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox77 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox78 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox79 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox80 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox81 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox82 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox84 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox86 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox87 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox88 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox89 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox90 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox91 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox92 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox93 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox94 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox95 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Untucked As System.Windows.Forms.CheckBox
    Friend WithEvents Label830 As System.Windows.Forms.Label
    Friend WithEvents Label831 As System.Windows.Forms.Label
    Friend WithEvents Label832 As System.Windows.Forms.Label
    Friend WithEvents Label844 As System.Windows.Forms.Label
    Friend WithEvents Label845 As System.Windows.Forms.Label
    Friend WithEvents Label846 As System.Windows.Forms.Label
    Friend WithEvents Label847 As System.Windows.Forms.Label
    Friend WithEvents Label848 As System.Windows.Forms.Label
    Friend WithEvents Label849 As System.Windows.Forms.Label
    Friend WithEvents Label883 As System.Windows.Forms.Label
    Friend WithEvents Label884 As System.Windows.Forms.Label
    Friend WithEvents Label885 As System.Windows.Forms.Label
    Friend WithEvents Label886 As System.Windows.Forms.Label
    Friend WithEvents Label887 As System.Windows.Forms.Label
    Friend WithEvents Label888 As System.Windows.Forms.Label
    Friend WithEvents Label889 As System.Windows.Forms.Label
    Friend WithEvents Label890 As System.Windows.Forms.Label
    Friend WithEvents Label891 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox97 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox99 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox101 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox103 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox105 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox107 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox108 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox109 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox111 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox113 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox114 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox115 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox116 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox117 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox118 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox119 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox120 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox121 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox122 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox123 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox124 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox125 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox126 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox127 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox128 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox129 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox130 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox131 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox132 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox133 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox134 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox135 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox136 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox137 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox138 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox139 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox140 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox141 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox142 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox143 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox144 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox145 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox146 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox147 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox148 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox149 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox150 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox151 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox152 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox153 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox154 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox155 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox156 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox157 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox158 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox159 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox160 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox161 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox162 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox163 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox164 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox165 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox166 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox167 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox168 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox169 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox170 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox171 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox172 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox173 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox174 As System.Windows.Forms.TextBox
    Friend WithEvents tableShowBoots As System.Data.DataTable

    Dim tb343A1(,) As String
    Dim tb343A1P() As String
    Dim tb343A2(,) As String
    Dim tb343A2P() As String
    Dim tb343A3(,) As String
    Dim tb343A3P() As String
    Dim tb343A4(,) As String
    Dim tb343A4P() As String
    Dim tb343A5(,) As String
    Dim tb343A5P() As String
    Dim tb343B1(,) As String
    Dim tb343B1P() As String
    Dim tb343B2(,) As String
    Dim tb343B2P() As String
    Dim tb343B3(,) As String
    Dim tb343B3P() As String
    Dim tb343B4(,) As String
    Dim tb343B4P() As String
    Dim tb343C1(,) As String
    Dim tb343C1P() As String
    Dim tb343C2(,) As String
    Dim tb343C2P() As String
    Dim tb343C3(,) As String
    Dim tb343C3P() As String
    Dim tb343C4(,) As String
    Dim tb343C4P() As String
    Dim tb343C5(,) As String
    Dim tb343C5P() As String
    Dim tb343C6(,) As String
    Dim tb343C6P() As String
    Dim tb352A1(,) As String
    Dim tb352A1P() As String
    Dim tb352A2(,) As String
    Dim tb352A2P() As String
    Dim tb352A3(,) As String
    Dim tb352A3P() As String
    Dim tb352A4(,) As String
    Dim tb352A4P() As String
    Dim tb352A5(,) As String
    Dim tb352A5P() As String
    Dim tb352A6(,) As String
    Dim tb352A6P() As String
    Dim tb352B1(,) As String
    Dim tb352B1P() As String
    Dim tb352B2(,) As String
    Dim tb352B2P() As String
    Dim tb352B3(,) As String
    Dim tb352B3P() As String
    Dim tb352B4(,) As String
    Dim tb352B4P() As String
    Dim tb352B5(,) As String
    Dim tb352B5P() As String
    Dim tb361A1(,) As String
    Dim tb361A1P() As String
    Dim tb361A2(,) As String
    Dim tb361A2P() As String
    Dim tb361A3(,) As String
    Dim tb361A3P() As String
    Dim tb361A4(,) As String
    Dim tb361A4P() As String
    Dim tb361A5(,) As String
    Dim tb361A5P() As String
    Dim tb361B1(,) As String
    Dim tb361B1P() As String
    Dim tb361B2(,) As String
    Dim tb361B2P() As String
    Dim tb361B3(,) As String
    Dim tb361B3P() As String
    Dim tb361B4(,) As String
    Dim tb361B4P() As String
    Dim tb361B5(,) As String
    Dim tb361B5P() As String
    Dim tb361B6(,) As String
    Dim tb361B6P() As String
    Dim tb433A1(,) As String
    Dim tb433A1P() As String
    Dim tb433A2(,) As String
    Dim tb433A2P() As String
    Dim tb433A3(,) As String
    Dim tb433A3P() As String
    Dim tb433A4(,) As String
    Dim tb433A4P() As String
    Dim tb433B1(,) As String
    Dim tb433B1P() As String
    Dim tb433B2(,) As String
    Dim tb433B2P() As String
    Dim tb433C1(,) As String
    Dim tb433C1P() As String
    Dim tb433C2(,) As String
    Dim tb433C2P() As String
    Dim tb433C3(,) As String
    Dim tb433C3P() As String
    Dim tb433C4(,) As String
    Dim tb433C4P() As String
    Dim tb433C5(,) As String
    Dim tb433C5P() As String
    Dim tb442A1(,) As String
    Dim tb442A1P() As String
    Dim tb442A2(,) As String
    Dim tb442A2P() As String
    Dim tb442A3(,) As String
    Dim tb442A3P() As String
    Dim tb442A4(,) As String
    Dim tb442A4P() As String
    Dim tb442A5(,) As String
    Dim tb442A5P() As String
    Dim tb442B1(,) As String
    Dim tb442B1P() As String
    Dim tb442B2(,) As String
    Dim tb442B2P() As String
    Dim tb442B3(,) As String
    Dim tb442B3P() As String
    Dim tb442B4(,) As String
    Dim tb442B4P() As String
    Dim tb442C1(,) As String
    Dim tb442C1P() As String
    Dim tb442C2(,) As String
    Dim tb442C2P() As String
    Dim tb442C3(,) As String
    Dim tb442C3P() As String
    Dim tb442C4(,) As String
    Dim tb442C4P() As String
    Dim tb442C5(,) As String
    Dim tb442C5P() As String
    Dim tb442C6(,) As String
    Dim tb442C6P() As String
    Dim tb451A1(,) As String
    Dim tb451A1P() As String
    Dim tb451A2(,) As String
    Dim tb451A2P() As String
    Dim tb451A3(,) As String
    Dim tb451A3P() As String
    Dim tb451A4(,) As String
    Dim tb451A4P() As String
    Dim tb451A5(,) As String
    Dim tb451A5P() As String
    Dim tb451A6(,) As String
    Dim tb451A6P() As String
    Dim tb451B1(,) As String
    Dim tb451B1P() As String
    Dim tb451B2(,) As String
    Dim tb451B2P() As String
    Dim tb451B3(,) As String
    Dim tb451B3P() As String
    Dim tb451B4(,) As String
    Dim tb451B4P() As String
    Dim tb451B5(,) As String
    Dim tb451B5P() As String
    Dim tb451C1(,) As String
    Dim tb451C1P() As String
    Dim tb451C2(,) As String
    Dim tb451C2P() As String
    Dim tb451C3(,) As String
    Dim tb451C3P() As String
    Dim tb451C4(,) As String
    Dim tb451C4P() As String
    Dim tb532A1(,) As String
    Dim tb532A1P() As String
    Dim tb532A2(,) As String
    Dim tb532A2P() As String
    Dim tb532A3(,) As String
    Dim tb532A3P() As String
    Dim tb532A4(,) As String
    Dim tb532A4P() As String
    Dim tb532B1(,) As String
    Dim tb532B1P() As String
    Dim tb532B2(,) As String
    Dim tb532B2P() As String
    Dim tb532C1(,) As String
    Dim tb532C1P() As String
    Dim tb532C2(,) As String
    Dim tb532C2P() As String
    Dim tb532C3(,) As String
    Dim tb532C3P() As String
    Dim tb532C4(,) As String
    Dim tb532C4P() As String
    Dim tb532C5(,) As String
    Dim tb532C5P() As String
    Dim tb541A1(,) As String
    Dim tb541A1P() As String
    Dim tb541A2(,) As String
    Dim tb541A2P() As String
    Dim tb541A3(,) As String
    Dim tb541A3P() As String
    Dim tb541A4(,) As String
    Dim tb541A4P() As String
    Dim tb541A5(,) As String
    Dim tb541A5P() As String
    Dim tb541B1(,) As String
    Dim tb541B1P() As String
    Dim tb541B2(,) As String
    Dim tb541B2P() As String
    Dim tb541B3(,) As String
    Dim tb541B3P() As String
    Dim tb541B4(,) As String
    Dim tb541B4P() As String
    Dim tb541C1(,) As String
    Dim tb541C1P() As String
    Dim tb541C2(,) As String
    Dim tb541C2P() As String
    Dim tb541C3(,) As String
    Dim tb541C3P() As String
    Dim tb541C4(,) As String
    Dim tb541C4P() As String
    Dim tb541C5(,) As String
    Dim tb541C5P() As String
    Dim tb541C6(,) As String
    Dim tb541C6P() As String
End Class
