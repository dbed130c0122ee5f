// Stand-in for the circular progress control (CPro.CPro) that the forms show while they wait:
// a plain Control with the properties the designers set. It draws nothing of its own.
namespace CPro
{
    using System.Drawing;
    using System.Windows.Forms;

    public class CPro : Control
    {
        public CPro()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
        }

        public Color BackgroundColor { get; set; }
        public int ControlWidthHeight { get; set; }
        public Color IndicatorColor { get; set; }
        public int RefreshRate { get; set; }
    }
}
