''' <summary>
''' The micro-amp meter's own bytes (see common/OldLayout.vb): its input, Scale tab and advanced
''' alarm values, as the voltage / current parts keep them (common/OldLayout.Scale.vb).
''' </summary>
Partial Module Functions

    Public Sub GoLoadModelDefaults()
        DevMemImgWorking(8) = 1                         ' current input
        GoLoadScaleDefaults()
    End Sub

    Public Sub TransferModelFormToDevMemImgWorking()
        TransferScaleFormToDevMemImgWorking()
    End Sub

    Public Sub TransferModelDevMemImgWorkingToForm()
        TransferScaleDevMemImgWorkingToForm()
    End Sub

End Module
