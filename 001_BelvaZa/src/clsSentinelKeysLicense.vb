''' <summary>
''' Holds a set of public license constants and a public byte array that Initialize_SOFTWARE_KEY
''' fills in place. Callers read SOFTWARE_KEY straight from the instance, so they must call
''' Initialize_SOFTWARE_KEY first. Each instance owns its own array because it is an instance field,
''' so filling one object's array leaves every other instance's array untouched. SP_SOFTWARE_KEY_LEN
''' ties the constants to the array by setting its upper bound.
''' </summary>
Public Class clsSentinelKeysLicense

    Private m_Text As String = ""

    ''' <summary>
    ''' Public Const values are copied into each assembly that references them at compile time, so a
    ''' change here only reaches other assemblies once they are rebuilt.
    ''' </summary>
    Public Const DEVELOPERID As Long = 0 ' placeholder
    Public Const LICENSEID As Long = 0 ' placeholder

    Public Const SP_PRESENT_STRING As Long = 42
    Public Const SP_DATAINTF_BOOLEAN As Long = 43
    ''' <summary>
    ''' This sets the array's upper bound as well as naming a length. If it drops below 111, the
    ''' fixed indices written in Initialize_SOFTWARE_KEY go out of range and throw
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Const SP_SOFTWARE_KEY_LEN As Integer = 112

    ''' <summary>
    ''' A Visual Basic array declaration gives the upper bound, not the count, so this makes 113
    ''' elements indexed 0 to 112. The initializer writes only 0 to 111, so index 112 keeps the Byte
    ''' default set when the instance was created.
    ''' </summary>
    Public SOFTWARE_KEY(SP_SOFTWARE_KEY_LEN) As Byte

    ''' <summary>
    ''' Every entry is written by a fixed index, so calling this again restores indices 0 to 111 and
    ''' overwrites any changes callers made to them in between.
    ''' </summary>
    Function Initialize_SOFTWARE_KEY() As Integer


        ' CByte parses each string as a number rather than taking its character code. Text that is
        ' not a whole number from 0 to 255 throws at runtime instead of failing to compile.
        SOFTWARE_KEY(0) = CByte("0")
        SOFTWARE_KEY(1) = CByte("0")
        SOFTWARE_KEY(2) = CByte("0")
        SOFTWARE_KEY(3) = CByte("0")
        SOFTWARE_KEY(4) = CByte("0")
        SOFTWARE_KEY(5) = CByte("0")
        SOFTWARE_KEY(6) = CByte("0")
        SOFTWARE_KEY(7) = CByte("0")
        SOFTWARE_KEY(8) = CByte("0")
        SOFTWARE_KEY(9) = CByte("0")
        SOFTWARE_KEY(10) = CByte("0")
        SOFTWARE_KEY(11) = CByte("0")
        SOFTWARE_KEY(12) = CByte("0")
        SOFTWARE_KEY(13) = CByte("0")
        SOFTWARE_KEY(14) = CByte("0")
        SOFTWARE_KEY(15) = CByte("0")
        SOFTWARE_KEY(16) = CByte("0")
        SOFTWARE_KEY(17) = CByte("0")
        SOFTWARE_KEY(18) = CByte("0")
        SOFTWARE_KEY(19) = CByte("0")
        SOFTWARE_KEY(20) = CByte("0")
        SOFTWARE_KEY(21) = CByte("0")
        SOFTWARE_KEY(22) = CByte("0")
        SOFTWARE_KEY(23) = CByte("0")
        SOFTWARE_KEY(24) = CByte("0")
        SOFTWARE_KEY(25) = CByte("0")
        SOFTWARE_KEY(26) = CByte("0")
        SOFTWARE_KEY(27) = CByte("0")
        SOFTWARE_KEY(28) = CByte("0")
        SOFTWARE_KEY(29) = CByte("0")
        SOFTWARE_KEY(30) = CByte("0")
        SOFTWARE_KEY(31) = CByte("0")
        SOFTWARE_KEY(32) = CByte("0")
        SOFTWARE_KEY(33) = CByte("0")
        SOFTWARE_KEY(34) = CByte("0")
        SOFTWARE_KEY(35) = CByte("0")
        SOFTWARE_KEY(36) = CByte("0")
        SOFTWARE_KEY(37) = CByte("0")
        SOFTWARE_KEY(38) = CByte("0")
        SOFTWARE_KEY(39) = CByte("0")
        SOFTWARE_KEY(40) = CByte("0")
        SOFTWARE_KEY(41) = CByte("0")
        SOFTWARE_KEY(42) = CByte("0")
        SOFTWARE_KEY(43) = CByte("0")
        SOFTWARE_KEY(44) = CByte("0")
        SOFTWARE_KEY(45) = CByte("0")
        SOFTWARE_KEY(46) = CByte("0")
        SOFTWARE_KEY(47) = CByte("0")
        SOFTWARE_KEY(48) = CByte("0")
        SOFTWARE_KEY(49) = CByte("0")
        SOFTWARE_KEY(50) = CByte("0")
        SOFTWARE_KEY(51) = CByte("0")
        SOFTWARE_KEY(52) = CByte("0")
        SOFTWARE_KEY(53) = CByte("0")
        SOFTWARE_KEY(54) = CByte("0")
        SOFTWARE_KEY(55) = CByte("0")
        SOFTWARE_KEY(56) = CByte("0")
        SOFTWARE_KEY(57) = CByte("0")
        SOFTWARE_KEY(58) = CByte("0")
        SOFTWARE_KEY(59) = CByte("0")
        SOFTWARE_KEY(60) = CByte("0")
        SOFTWARE_KEY(61) = CByte("0")
        SOFTWARE_KEY(62) = CByte("0")
        SOFTWARE_KEY(63) = CByte("0")
        SOFTWARE_KEY(64) = CByte("0")
        SOFTWARE_KEY(65) = CByte("0")
        SOFTWARE_KEY(66) = CByte("0")
        SOFTWARE_KEY(67) = CByte("0")
        SOFTWARE_KEY(68) = CByte("0")
        SOFTWARE_KEY(69) = CByte("0")
        SOFTWARE_KEY(70) = CByte("0")
        SOFTWARE_KEY(71) = CByte("0")
        SOFTWARE_KEY(72) = CByte("0")
        SOFTWARE_KEY(73) = CByte("0")
        SOFTWARE_KEY(74) = CByte("0")
        SOFTWARE_KEY(75) = CByte("0")
        SOFTWARE_KEY(76) = CByte("0")
        SOFTWARE_KEY(77) = CByte("0")
        SOFTWARE_KEY(78) = CByte("0")
        SOFTWARE_KEY(79) = CByte("0")
        SOFTWARE_KEY(80) = CByte("0")
        SOFTWARE_KEY(81) = CByte("0")
        SOFTWARE_KEY(82) = CByte("0")
        SOFTWARE_KEY(83) = CByte("0")
        SOFTWARE_KEY(84) = CByte("0")
        SOFTWARE_KEY(85) = CByte("0")
        SOFTWARE_KEY(86) = CByte("0")
        SOFTWARE_KEY(87) = CByte("0")
        SOFTWARE_KEY(88) = CByte("0")
        SOFTWARE_KEY(89) = CByte("0")
        SOFTWARE_KEY(90) = CByte("0")
        SOFTWARE_KEY(91) = CByte("0")
        SOFTWARE_KEY(92) = CByte("0")
        SOFTWARE_KEY(93) = CByte("0")
        SOFTWARE_KEY(94) = CByte("0")
        SOFTWARE_KEY(95) = CByte("0")
        SOFTWARE_KEY(96) = CByte("0")
        SOFTWARE_KEY(97) = CByte("0")
        SOFTWARE_KEY(98) = CByte("0")
        SOFTWARE_KEY(99) = CByte("0")
        SOFTWARE_KEY(100) = CByte("0")
        SOFTWARE_KEY(101) = CByte("0")
        SOFTWARE_KEY(102) = CByte("0")
        SOFTWARE_KEY(103) = CByte("0")
        SOFTWARE_KEY(104) = CByte("0")
        SOFTWARE_KEY(105) = CByte("0")
        SOFTWARE_KEY(106) = CByte("0")
        SOFTWARE_KEY(107) = CByte("0")
        SOFTWARE_KEY(108) = CByte("0")
        SOFTWARE_KEY(109) = CByte("0")
        SOFTWARE_KEY(110) = CByte("0")
        ' This is the last index written. The array's final slot, 112, is never assigned here.
        SOFTWARE_KEY(111) = CByte("0")


        ' Returning Nothing from a function typed Integer yields 0, so every call returns 0 and
        ' the result carries no success or failure signal.
        Return Nothing
    End Function

End Class
