/*
 * Returns the same color with its alpha set from an opacity fraction between 0 and 1.
 */
namespace System.Drawing
{
    public static class ColorEx
    {
        public static Color Opacity(this Color color, double opacity)
        {
            // E.g. 0.5 gives 127.5, which is truncated to 127. Opacity outside 0–1 gives an alpha
            // outside 0–255, which FromArgb rejects.
            double parameter = 255 * opacity;
            return Color.FromArgb((int)parameter, color);
        }

    }
}
