// Stand-in for CSLA 1.x BusinessBase: the state flags (new, dirty, deleted, child), the broken-rule
// list and Save through the DataPortal, as PMClase's business objects call them.
using System;

namespace CSLA
{
    [Serializable]
    public abstract class BusinessBase
    {
        private bool _isNew = true;
        private bool _isDirty = true;
        private bool _isDeleted;
        private bool _isChild;
        private readonly BrokenRules _brokenRules = new BrokenRules();

        public bool IsNew { get { return _isNew; } }
        public bool IsDeleted { get { return _isDeleted; } }
        public bool IsChild { get { return _isChild; } }
        public virtual bool IsDirty { get { return _isDirty; } }
        public virtual bool IsValid { get { return _brokenRules.Count == 0; } }

        protected BrokenRules BrokenRules { get { return _brokenRules; } }

        protected void MarkAsChild() { _isChild = true; }
        protected void MarkDirty() { _isDirty = true; }
        protected void MarkClean() { _isDirty = false; }
        protected void MarkNew() { _isNew = true; _isDeleted = false; MarkDirty(); }
        protected void MarkOld() { _isNew = false; MarkClean(); }
        protected void MarkDeleted() { _isDeleted = true; MarkDirty(); }

        /// <summary>Called by the owning collection when the child is removed from it.</summary>
        internal void DeleteChild() { MarkDeleted(); }

        /// <summary>Saves a root object through DataPortal.Update when it is dirty; returns the object.</summary>
        public virtual BusinessBase Save()
        {
            if (_isChild)
                throw new NotSupportedException("Can not directly save a child object");
            if (!IsValid)
                throw new InvalidOperationException("Object is not valid and can not be saved");
            if (IsDirty)
                return (BusinessBase)DataPortal.Update(this);
            return this;
        }

        protected virtual void DataPortal_Create(object criteria)
        {
            throw new NotSupportedException("Invalid operation - create not allowed");
        }

        protected virtual void DataPortal_Fetch(object criteria)
        {
            throw new NotSupportedException("Invalid operation - fetch not allowed");
        }

        protected virtual void DataPortal_Update()
        {
            throw new NotSupportedException("Invalid operation - update not allowed");
        }

        protected virtual void DataPortal_Delete(object criteria)
        {
            throw new NotSupportedException("Invalid operation - delete not allowed");
        }
    }
}
