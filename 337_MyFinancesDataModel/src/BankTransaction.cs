/*
 * Represents one serializable bank transaction that supports the IEditableObject protocol used by
 * data-binding lists and grids. BeginEdit keeps a copy of the fields. CancelEdit either removes a
 * still-new item from its owning list or puts back the copied fields. EndEdit commits the item and
 * drops the copy. Initialize sets the owning list and the new flag, and it must run before
 * CancelEdit is called on a new item. The copy, the owner and the flag are not serialized.
 */
using System;
using System.Collections.Generic;
using MyFinances.Contracts;
using System.ComponentModel;

namespace MyFinances.DataModel
{
    [Serializable]
    public class BankTransaction : IBankTransaction, IEditableObject
    {
        decimal _amount;
        decimal _balance;
        string _category;
        int _customerID;
        DateTime _date;
        string _description;
        string _statementPeriod;

        /// <summary>
        /// Holds the field values from before the current edit. It is null whenever no edit is in
        /// progress.
        /// </summary>
        [NonSerialized]
        BankTransaction _snapshot;
        /// <summary>
        /// The list that a cancelled new item is removed from. Only Initialize sets it.
        /// </summary>
        [NonSerialized]
        IBindingList _owner;

        /// <summary>
        /// Stays true until EndEdit runs or Initialize passes false. While it is true, CancelEdit
        /// discards the item instead of restoring it.
        /// </summary>
        [NonSerialized]
        bool _isNew = true;

        public BankTransaction(decimal amount, decimal balance, string category, int customerID, DateTime date, string description, string statementPeriod)
        {
            _amount = amount;
            _balance = balance;
            _category = category;
            _customerID = customerID;
            _date = date;
            _description = description;
            _statementPeriod = statementPeriod;
        }

        public void Initialize(BindingList<IBankTransaction> owner, bool isNew)
        {
            _owner = owner;
            _isNew = isNew;
        }

        #region IBankTransaction Members

        public decimal Amount
        {
            get
            {
                return _amount;
            }
            set
            {
                _amount = value;
            }
        }

        public decimal Balance
        {
            get
            {
                return _balance;
            }
            set
            {
                _balance = value;
            }
        }

        public string Category
        {

            get
            {
                return _category;
            }
            set
            {
                _category = value;
            }
        }

        public int CustomerID
        {
            get
            {
                return _customerID;
            }
        }

        public DateTime Date
        {
            get
            {
                return _date;
            }
            set
            {
                _date = value;
            }
        }

        public string Description
        {
            get
            {
                return _description;
            }
            set
            {
                _description = value;
            }
        }

        public string StatementPeriod
        {
            get
            {
                return _statementPeriod;
            }
            set
            {
                _statementPeriod = value;
            }
        }

        #endregion

        #region IEditableObject Members

        void IEditableObject.BeginEdit()
        {
            // A second BeginEdit during the same edit keeps the first snapshot, so a cancel goes
            // back to the values from before the first call.
            if(_snapshot != null) {
                return;
            }
            // A shallow copy is enough because every edited field is a value type or an immutable
            // string.
            _snapshot = (BankTransaction)MemberwiseClone();
        }

        void IEditableObject.CancelEdit()
        {
            // A new item that is cancelled is taken out of its owning list, so _owner must already
            // be set.
            if(_isNew)
            {
                _owner.Remove(this);
                return;
            }
            if(_snapshot == null) {
                return;
            }
            // The snapshot is cleared before the fields are restored, which leaves the object out
            // of edit mode.
            BankTransaction clone = _snapshot;
            ThrowAwaySnapshot();

            // _customerID is not restored because nothing in this class changes it after
            // construction.
            _amount = clone._amount;
            _balance = clone._balance;
            _category = clone._category;
            _date = clone._date;
            _description = clone._description;
            _statementPeriod = clone._statementPeriod;
        }

        void IEditableObject.EndEdit()
        {
            // Committing a new item means a later cancel restores its fields instead of removing
            // it.
            if(_isNew) {
                _isNew = false;
            }
            ThrowAwaySnapshot();
        }

        void ThrowAwaySnapshot()
        {
            if(_snapshot != null) {
                _snapshot = null;
            }
        }

        #endregion
    }
}
