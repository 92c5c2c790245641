// Stand-in for CSLA 1.x ReadOnlyCollectionBase: a list filled by DataPortal_Fetch through InnerList.
using System;
using System.Collections;

namespace CSLA
{
    [Serializable]
    public abstract class ReadOnlyCollectionBase : CollectionBase
    {
        protected virtual void DataPortal_Fetch(object criteria)
        {
            throw new NotSupportedException("Invalid operation - fetch not allowed");
        }
    }
}
