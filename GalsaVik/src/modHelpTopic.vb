''' <summary>
''' Names integer topic IDs and groups them by thousands. Analysis and water balancing use the
''' 1000s, design uses the 2000s, application, logon and options use the 3000s and 4001, calculation
''' uses the 5000s, post treatment the 6000s, and saving analysis data the 7000s. Numbering in each
''' group starts at 001, and no two constants share a value. Members of a Module can be used without
''' qualification, so elsewhere a local or member with the same name, such as Analysis, hides the
''' constant in its scope.
''' </summary>
Module modHelpTopic
    Public Const Analysis As Integer = 1002
    Public Const Balancing_Water_Analysis As Integer = 1003
    Public Const Balancing_Water_Analysis_Saturation_Results As Integer = 1004
    Public Const Data_Entry As Integer = 1005
    Public Const Multiple_Analysis As Integer = 1006
    Public Const Warnings_and_Messages As Integer = 1007
    Public Const Water_Balancing_Analysis_Gallery As Integer = 1008
    Public Const Water_Balancing_Analysis_Gallery_Add_Custom_Ions_to_an_Existing_Analysis_Sample As Integer = 1009
    ''' <summary>
    ''' Cations is 1011 and Anions is 1010, so the declaration order here does not follow the
    ''' numbers; only the values matter.
    ''' </summary>
    Public Const Water_Balancing_Analysis_Gallery_Balancing_Cations As Integer = 1011
    Public Const Water_Balancing_Analysis_Gallery_Balancing_Anions As Integer = 1010
    Public Const Water_Balancing_Analysis_Gallery_Multiple_Analysis As Integer = 1012
    ''' <summary>
    ''' Add_Custom_Ions takes 1001, the first number of its group, even though it is declared last.
    ''' The 1000s group then runs from 1001 to 1012 with no gaps.
    ''' </summary>
    Public Const Add_Custom_Ions As Integer = 1001
    ''' <summary>
    ''' The 2000s run from 2001 to 2020 without gaps, so 2021 is the next free number in this group.
    ''' </summary>
    Public Const Design_Phase As Integer = 2001
    Public Const Feed_Water_Basic_Design As Integer = 2002
    Public Const Feed_Water_Design_Options As Integer = 2003
    Public Const Feed_Water_Design_Options_Booster_Pump As Integer = 2004
    Public Const Feed_Water_Design_Options_Concentrate_Recirculation As Integer = 2005
    Public Const Feed_Water_Design_Options_Custom_Element As Integer = 2006
    Public Const Feed_Water_Design_Options_Energy_Recovery_Device__ERD__ As Integer = 2007
    Public Const Feed_Water_Design_Options_Feed_Water_Design__Two_Pass As Integer = 2008
    Public Const Feed_Water_Design_Options_Flow_Diagram As Integer = 2009
    Public Const Feed_Water_Design_Options_Hybrid As Integer = 2010
    Public Const Feed_Water_Design_Options_Inter_Pass_Pump As Integer = 2011
    Public Const Feed_Water_Design_Options_Partial_Pass_2 As Integer = 2012
    Public Const Feed_Water_Design_Options_Permeate_Blending As Integer = 2013
    Public Const Feed_Water_Design_Options_Permeate_Throttling As Integer = 2014
    Public Const Feed_Water_Design_Options_Print As Integer = 2015
    Public Const Feed_Water_Design_Options_Recalc_Array As Integer = 2016
    Public Const Feed_Water_Design_Options_Split_Partial As Integer = 2017
    Public Const Feed_Water_Design_Options_Summary_Calc As Integer = 2018
    Public Const Feed_Water_Design_Options_Tools As Integer = 2019
    Public Const Feed_Water_Design_Options_Print_Options As Integer = 2020
    ''' <summary>
    ''' The 3000s use 3001 to 3003, and 4001 stands alone in the next group.
    ''' </summary>
    Public Const IMSD_Application_Logic As Integer = 3001
    Public Const Logging_On_IMSD As Integer = 3002
    Public Const What_is_IMSD As Integer = 3003
    Public Const IMSD_Options As Integer = 4001
    ''' <summary>
    ''' Calculation topics use 5001 to 5009. The 6000s and 7000s below each hold four numbers
    ''' starting at 001.
    ''' </summary>
    Public Const Calculation As Integer = 5001
    Public Const Calculation_Chemical_Requirements As Integer = 5002
    Public Const Calculation_Chemical_Requirements_Default_Values As Integer = 5003
    Public Const Calculation_Costs As Integer = 5004
    Public Const Calculation_Modifying_Pressure_Values As Integer = 5005
    Public Const Calculation_Power_Requirements As Integer = 5006
    Public Const Calculation_Power_Requirements__Default_Value As Integer = 5007
    Public Const Calculation_Print_Chemical_Requirements As Integer = 5008
    Public Const Calculation_Print_Power_Requirements As Integer = 5009
    Public Const Post_Treatment As Integer = 6001
    Public Const Post_Treatment_Print_Post_Treatment_Values As Integer = 6002
    Public Const Post_Treatment_Restore_Dosing As Integer = 6003
    Public Const Post_Treatment_Save_Post_Treatment_Data As Integer = 6004
    Public Const Analysis_Save As Integer = 7001
    Public Const Analysis_Save_Apply_Analysis_Data As Integer = 7002
    Public Const Analysis_Save_Print_Analysis_Data As Integer = 7003
    Public Const Analysis_Save_Save_Analysis_Data As Integer = 7004
End Module
