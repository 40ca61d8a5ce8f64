namespace GADGETXLIB1Lib
{
    /// <summary>
    /// What a press does to Value; the number is the index of the samples' action lists.
    /// </summary>
    public enum enumButtonAction
    {
        buttonactionMomentary,
        buttonactionToggle,
        buttonactionSet,
        buttonactionReset,
        buttonactionReverseMomentary,
        buttonactionLatching,
        buttonactionReverseLatching
    }
}
