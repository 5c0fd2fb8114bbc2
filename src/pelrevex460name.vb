''' <summary>
''' edit_type codes of the alarm 2 max fields on channels 6 to 8, as frm_setalarms.6.vb numbers the
''' fields: 6 + 4 * (channel - 1) + 3.
''' </summary>
Public Enum pelrevex460name As Short
    setalarm2max6 = 29
    setalarm2max7 = 33
    setalarm2max8 = 37
End Enum
