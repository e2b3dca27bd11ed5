/*
 * A list of net-worth points tagged with a customer ID that is fixed at construction, while the
 * entries stay freely editable.
 */
using System.Collections.Generic;
using MyFinances.Contracts;

namespace MyFinances.DataModel
{
    public sealed class NetWorthHistory : List<INetWorth>, INetWorthHistory
    {
        int _customerID;

        public NetWorthHistory(int customerID) {
            _customerID = customerID;
        }

        public int CustomerID
        {
            get
            {
                return _customerID;
            }
        }
    }
}
