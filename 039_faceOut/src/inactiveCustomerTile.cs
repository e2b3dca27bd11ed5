using System.Windows.Forms;

namespace faceOut
{
    /// <summary>A tile for a customer without sales; the form makes one per customer and shows none.</summary>
    public class inactiveCustomerTile : UserControl
    {
    }
}
