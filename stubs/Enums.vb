' Stand-ins for MD.LED.LEDTypeEnum (the LED display library's digit types) and
' MD.Timing.TimeKeeper (the timing library's clock), which cannot be had here; only the enums the
' Options dialog uses.
Namespace Global.MD.LED
    Public Enum LEDTypeEnum
        Segments
        Dots
    End Enum
End Namespace

Namespace Global.MD.Timing
    Public Class TimeKeeper
        Public Enum CountDirectionEnum
            Up
            Down
        End Enum
    End Class
End Namespace
