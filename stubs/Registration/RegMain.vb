' Stand-in for the maker's licence check (GALRARIX.Registration), which can't be had here. It
' holds no key and always refuses: every feature answers Disable.
Namespace GALRARIX.Registration

    Public Class RegMain

        Public Enum FeatureStateReturn
            Disable = 0
            Enable = 1
        End Enum

        ''' <summary>
        ''' Whether the licence allows a feature. Without the maker's licence server nothing is
        ''' licensed, so the answer is always Disable.
        ''' </summary>
        Public Function FeatureEnable(ByVal FeatureID As Integer, ByVal FeatureName As String) As FeatureStateReturn
            Return FeatureStateReturn.Disable
        End Function

    End Class

End Namespace
