' Stands in for MBLink.Tag of the INGEAR MBLink Modbus library: one register, bit or range, named as the program writes it.
Namespace Global.MBLink

    Public Class Tag

        ' The numbers are what profiles and plot files store as <dataType>; names with the same number mean the same.
        Public Enum ATOMIC
            ' 0: a bit ("40020.3", 0xxxx, 1xxxx) as Boolean, else one unsigned 16-bit register
            ATOMIC_NONE = 0
            [DEFAULT] = 0
            BIT = 0
            BOOL = 0
            DLOGIC = 0
            DISCRETE_INPUT = 0
            ' 1: unsigned 16-bit
            ATOMIC_UNSIGNED_INTEGER_16 = 1
            Reg_16bit_unsigned = 1
            WORD = 1
            tpushort = 1
            X1 = 1
            modbus_four_digits = 1
            ' 2 to 4: signed 16-bit (REAL is used as a raw signed register)
            HOLDING_REGISTER_16_BIT_SIGNED = 2
            INT = 2
            REF4_SIGNED = 2
            REAL = 3
            INT16 = 4
            ' 5 to 8: two registers each, high word first unless Controller.SwapWords
            FLOAT32 = 5
            tpuint = 6
            REF = 7
            Reg_64bit_float = 8
        End Enum

        ' The address is taken from Name at each read and write, since callers rename tags.
        Public Property Name As String
        Public Property DataType As ATOMIC
        Public Property Length As Integer = 1
        ' Nothing until the first good read; an array (a new one each read) when Length > 1
        Public Property Value As Object
        Public Property ErrorCode As Integer
        ' 192 after a good read, 0 otherwise
        Public Property QualityCode As Integer
        Public Property MyObject As Object
        ' The type of Value (of its elements when Length > 1)
        Public Property NetType As Type

        Public Sub New()
        End Sub

        Public Sub New(tagName As String, Optional type As ATOMIC = ATOMIC.ATOMIC_NONE)
            Name = tagName
            DataType = type
        End Sub

    End Class

End Namespace
