// Stand-in for the OLE StdFont object that COM would hand between a form and its controls: a
// managed stdole.StdFont that holds the font's description.
namespace Stubs
{
    using System.Drawing;

    public class ManagedStdFont : stdole.StdFont
    {
        public ManagedStdFont(Font font)
        {
            this.Name = font.Name;
            this.Size = (decimal)font.SizeInPoints;
            this.Bold = font.Bold;
            this.Italic = font.Italic;
            this.Underline = font.Underline;
            this.Strikethrough = font.Strikeout;
            this.Weight = (short)(font.Bold ? 700 : 400);
            this.Charset = font.GdiCharSet;
        }

        /// <summary>
        /// Handlers are dropped and FontChanged never fires in this stub, unlike OLE's StdFont,
        /// which raises it when a font property changes.
        /// </summary>
        public event stdole.FontEvents_FontChangedEventHandler FontChanged
        {
            add { }
            remove { }
        }

        public string Name { get; set; }

        public decimal Size { get; set; }

        public bool Bold { get; set; }

        public bool Italic { get; set; }

        public bool Underline { get; set; }

        public bool Strikethrough { get; set; }

        public short Weight { get; set; }

        public short Charset { get; set; }

        public static Font ToFont(stdole.Font font)
        {
            FontStyle style = (font.Bold ? FontStyle.Bold : 0) | (font.Italic ? FontStyle.Italic : 0) | (font.Underline ? FontStyle.Underline : 0) | (font.Strikethrough ? FontStyle.Strikeout : 0);
            return new Font(font.Name, (float)font.Size, style, GraphicsUnit.Point, (byte)font.Charset);
        }
    }
}
