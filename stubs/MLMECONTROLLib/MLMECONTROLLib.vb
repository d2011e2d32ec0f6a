' A plain stand-in for the SATO label printer's ActiveX type library (MLMECONTROLLib).
' It holds only the enums that the tag screen sets on the control. Nothing here talks to a
' printer.

Namespace MLMECONTROLLib

    ''' <summary>
    ''' 通信プロトコル。The screen only ever sets pdecNONE.
    ''' </summary>
    Public Enum Protocols
        pdecNONE = 0
    End Enum

    ''' <summary>
    ''' 排出時のカット方法。The screen picks one of the two by the chkOutCut check box.
    ''' </summary>
    Public Enum OutCuts
        pdeCutOUT = 0
        pdeCutLineFeedsOUT = 1
    End Enum

End Namespace
