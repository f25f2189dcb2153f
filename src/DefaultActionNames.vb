''' <summary>
''' Brackets only escape names; declaration order sets each value, starting at 0.
''' </summary>
Enum DefaultActionNames
    [Intro]
    [Stand]
    [Walk]
    [CrouchDown]
    [CrouchingIdle]
    [JumpUp]
    [JumpForward]
    [JumpBack]
    [BlockStanding]
    [BlockHigh]
    [BlockLow]
    [StandingRecoil]
    [CrouchingRecoil]
    [JumpingRecoil]
    [Tripped]
    [Launched]
    [Falling]
    [Knockdown]
    [Recover]
    [Dizzy]
    [ChipKO]
    [Victory]
End Enum
