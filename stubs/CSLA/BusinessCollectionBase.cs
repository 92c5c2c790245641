// Stand-in for CSLA 1.x BusinessCollectionBase: a collection of child BusinessBase objects that keeps
// removed children in deletedList until the owner's update writes and clears them.
using System;
using System.Collections;

namespace CSLA
{
    [Serializable]
    public abstract class BusinessCollectionBase : CollectionBase
    {
        private bool _isChild;

        /// <summary>Children removed from the list, marked deleted, waiting for the update.</summary>
        protected ArrayList deletedList = new ArrayList();

        protected bool AllowSort { get; set; }

        public bool IsChild { get { return _isChild; } }

        protected void MarkAsChild() { _isChild = true; }

        public bool IsDirty
        {
            get
            {
                if (deletedList.Count > 0) return true;
                foreach (BusinessBase child in InnerList)
                    if (child.IsDirty) return true;
                return false;
            }
        }

        public bool IsValid
        {
            get
            {
                foreach (BusinessBase child in InnerList)
                    if (!child.IsValid) return false;
                return true;
            }
        }

        protected override void OnRemoveComplete(int index, object value)
        {
            base.OnRemoveComplete(index, value);
            BusinessBase child = (BusinessBase)value;
            child.DeleteChild();
            deletedList.Add(child);
        }

        protected override void OnClear()
        {
            foreach (BusinessBase child in InnerList)
            {
                child.DeleteChild();
                deletedList.Add(child);
            }
            base.OnClear();
        }
    }
}
