namespace GADGETXLIB1Lib
{
    /// <summary>
    /// How fast a lit lamp flashes while Blink is set.
    /// </summary>
    public enum enumBlinkSpeed
    {
        blinkspeedSlow,
        blinkspeedMedium,
        blinkspeedFast
    }
}
