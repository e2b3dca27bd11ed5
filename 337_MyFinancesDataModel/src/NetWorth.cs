/*
 * A mutable date and value pair that forms one point of a net-worth history.
 * Customer.CalculateBalances overwrites Value with the last transaction balance of the matching
 * month.
 */
using System;
using MyFinances.Contracts;

namespace MyFinances.DataModel
{
    public sealed class NetWorth : INetWorth
    {
        DateTime _date;
        double _value;

        public NetWorth(DateTime date, double value) {
            _value = value;
            _date = date;
        }

        public DateTime Date
        {
            get
            {
                return _date;
            }
            set {
                _date = value;
            }
        }

        public double Value
        {
            get
            {
                return _value;
            }
            set
            {
                _value = value;
            }
        }
    }
}
