/*
 * Bit flags for formatted text settings such as font, bold, height and underline; All combines
 * every flag, and no member uses bit 0x1.
 */
using System;

namespace Infragistics.Controls.Grids.Core
{
    [Flags]
    internal enum IGFormattedTextSettingsFlags
    {
        Font = 0x2,
        Bold = 0x4,
        Height = 0x8,
        Italic = 0x10,
        StrikeThrough = 0x20,
        SuperSubScript = 0x40,
        Foreground = 0x80,
        Underline = 0x100,
        All = Font | Bold | Height | Italic | StrikeThrough | SuperSubScript | Foreground | Underline
    }
}
