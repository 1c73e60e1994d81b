''' <summary>
''' The settings that Collect_User_Data gathers from the fields and ToolStrip_Save_Click writes to
''' a setting file. Setting holds the 23 values as bytes, in the setting file's line order.
''' </summary>
Public Structure Data_Str

    Public Structure Setting_Str
        Public index0 As Byte
        Public index1 As Byte
        Public index2 As Byte
        Public index3 As Byte
        Public index4 As Byte
        Public index5 As Byte
        Public index6 As Byte
        Public index7 As Byte
        Public index8 As Byte
        Public index9 As Byte
        Public index10 As Byte
        Public index11 As Byte
        Public index12 As Byte
        Public index13 As Byte
        Public index14 As Byte
        Public index15 As Byte
        Public index16 As Byte
        Public index17 As Byte
        Public index18 As Byte
        Public index19 As Byte
        Public index20 As Byte
        Public index21 As Byte
        Public index22 As Byte
    End Structure

    Public Setting As Setting_Str
    ''' <summary>The RPM gain, plus 1000 when RPM_off_flg is set.</summary>
    Public RPM_Gain As Single
    ''' <summary>The model type code (User_Heli_Type) that Select_Heli_Type reads back.</summary>
    Public Heli_Type As Byte

End Structure
