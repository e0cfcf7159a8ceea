''' <summary>
''' What the report output shares: the sheet's column numbers and the flag byte of the writers.
''' </summary>
Module mod調査報告書

    ''' <summary>
    ''' Excel column numbers, named by column letter and number (B_2_ is column B, 2).
    ''' </summary>
    Public Enum EnuSprCol
        B_2_ = 2
        C_3_ = 3
        F_6_ = 6
        G_7_ = 7
        Q_17 = 17
        R_18 = 18
        V_22 = 22
        W_23 = 23
        Z_26 = 26
        AA_27 = 27
        AL_38 = 38
    End Enum

    ''' <summary>
    ''' The last Byte argument of Sub_EXCELCell and Sub_Excel画像挿入2: LEFT (1) writes a left-set
    ''' text whose row keeps the height set before it (no height change); CENTER (0) is the
    ''' picture placed in the middle of its cells.
    ''' </summary>
    Public Enum EnuEXCEL設定 As Byte
        CENTER = 0
        LEFT = 1
    End Enum

End Module
