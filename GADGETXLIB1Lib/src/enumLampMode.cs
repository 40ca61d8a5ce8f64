namespace GADGETXLIB1Lib
{
    /// <summary>
    /// Whether the lamp follows Value or moves only when LampOn is set.
    /// </summary>
    public enum enumLampMode
    {
        lampmodeControlled,
        lampmodeIndependent
    }
}
