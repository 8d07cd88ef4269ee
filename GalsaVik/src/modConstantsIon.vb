''' <summary>
''' Gives each ion a fixed integer index. Together the constants use every number from 0 to 50
''' exactly once, so an array with upper bound 50 has one slot per constant. Positive ions from Ca
''' to H take 0 to 24, and negative ions from CO3 to OH take 30 to 45. SiO2 takes 49 and B takes 50.
''' The Blank names hold the numbers in between, which keeps each group inside its own range.
''' </summary>
Module modConstantsIon
    Public Const ION_CONST_Ca As Integer = 0
    Public Const ION_CONST_Mg As Integer = 1
    Public Const ION_CONST_Na As Integer = 2
    Public Const ION_CONST_K As Integer = 3
    Public Const ION_CONST_NH4 As Integer = 4
    Public Const ION_CONST_Ba As Integer = 5
    Public Const ION_CONST_Sr As Integer = 6
    ''' <summary>
    ''' Blank1 to Blank6 fill 7 to 12 between Sr and Cu. An ion can be added here by renaming a
    ''' Blank, without shifting Cu and every later value.
    ''' </summary>
    Public Const ION_CONST_Blank1 As Integer = 7
    Public Const ION_CONST_Blank2 As Integer = 8
    Public Const ION_CONST_Blank3 As Integer = 9
    Public Const ION_CONST_Blank4 As Integer = 10
    Public Const ION_CONST_Blank5 As Integer = 11
    Public Const ION_CONST_Blank6 As Integer = 12
    Public Const ION_CONST_Cu As Integer = 13
    Public Const ION_CONST_Cr As Integer = 14
    Public Const ION_CONST_Mn As Integer = 15
    Public Const ION_CONST_Fe As Integer = 16
    Public Const ION_CONST_Co As Integer = 17
    Public Const ION_CONST_Ni As Integer = 18
    Public Const ION_CONST_Mo As Integer = 19
    Public Const ION_CONST_Ag As Integer = 20
    Public Const ION_CONST_Al As Integer = 21
    Public Const ION_CONST_Pb As Integer = 22
    Public Const ION_CONST_Zn As Integer = 23
    Public Const ION_CONST_H As Integer = 24
    Public Const ION_CONST_Blank7 As Integer = 25
    Public Const ION_CONST_Blank8 As Integer = 26
    Public Const ION_CONST_Blank9 As Integer = 27
    Public Const ION_CONST_Blank10 As Integer = 28
    Public Const ION_CONST_Blank11 As Integer = 29
    ''' <summary>
    ''' CO3 starts the negative ions at 30, because Blank7 to Blank11 fill 25 to 29 after H.
    ''' </summary>
    Public Const ION_CONST_CO3 As Integer = 30
    Public Const ION_CONST_HCO3 As Integer = 31
    Public Const ION_CONST_SO4 As Integer = 32
    Public Const ION_CONST_Cl As Integer = 33
    Public Const ION_CONST_F As Integer = 34
    Public Const ION_CONST_NO3 As Integer = 35
    Public Const ION_CONST_PO4 As Integer = 36
    Public Const ION_CONST_Blank12 As Integer = 37
    Public Const ION_CONST_Blank13 As Integer = 38
    Public Const ION_CONST_Blank14 As Integer = 39
    Public Const ION_CONST_Blank15 As Integer = 40
    Public Const ION_CONST_Blank16 As Integer = 41
    Public Const ION_CONST_Br As Integer = 42
    Public Const ION_CONST_I As Integer = 43
    Public Const ION_CONST_S As Integer = 44
    Public Const ION_CONST_OH As Integer = 45
    Public Const ION_CONST_Blank17 As Integer = 46
    Public Const ION_CONST_Blank18 As Integer = 47
    Public Const ION_CONST_Blank19 As Integer = 48
    ''' <summary>
    ''' SiO2 and B follow three more placeholders, so 50 is the highest index.
    ''' </summary>
    Public Const ION_CONST_SiO2 As Integer = 49
    Public Const ION_CONST_B As Integer = 50
End Module
