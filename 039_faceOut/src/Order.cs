/*
 * Holds one order and its line items as plain settable properties; dates stay strings, and
 * OrderDetails stays null until assigned.
 */
using System.Collections.ObjectModel;

namespace faceOut
{
    public class Order
    {
        /// <summary>
        /// As a short, OrderID holds only ids from -32768 to 32767.
        /// </summary>
        public short OrderID { get; set; }
        public string OrderDate { get; set; }
        public double Freight { get; set; }
        public string ShipName { get; set; }
        public string ShipAddress { get; set; }
        public string ShipCity { get; set; }
        public string ShipPostalCode { get; set; }
        public string ShipCountry { get; set; }
        public Collection<OrderDetail> OrderDetails { get; set; }
    }

    public class OrderDetail
    {
        public string ProductName { get; set; }
        public int Quantity { get; set; }
        public double UnitPrice { get; set; }
    }
}
