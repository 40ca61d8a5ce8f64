namespace GADGETXLIB1Lib
{
    /// <summary>
    /// The colour a light shows.
    /// </summary>
    public enum enumLampColor
    {
        lampcolorRed,
        lampcolorGreen,
        lampcolorYellow,
        lampcolorBlue,
        lampcolorWhite,
        lampcolorGray
    }
}
