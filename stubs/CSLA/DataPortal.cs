// Stand-in for CSLA 1.x DataPortal, local mode only: it makes the business object that a criteria
// class is nested in and calls that object's DataPortal_* method by reflection.
using System;
using System.Reflection;

namespace CSLA
{
    public static class DataPortal
    {
        private const BindingFlags Flags = BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic;

        public static object Create(object criteria)
        {
            // The object is made and called in place, with no remote portal and no transaction
            // handling. The library's DataPortal can add these, set by its configuration and by
            // attributes on the DataPortal_ methods.
            object obj = CreateBusinessObject(criteria);
            CallMethod(obj, "DataPortal_Create", criteria);
            return obj;
        }

        public static object Fetch(object criteria)
        {
            object obj = CreateBusinessObject(criteria);
            CallMethod(obj, "DataPortal_Fetch", criteria);
            return obj;
        }

        public static void Delete(object criteria)
        {
            object obj = CreateBusinessObject(criteria);
            CallMethod(obj, "DataPortal_Delete", criteria);
        }

        /// <summary>Writes the object itself and hands it back.</summary>
        public static object Update(object obj)
        {
            // Only local mode is done here: the same object comes back. The library's DataPortal
            // can run through a remote portal, where the object is serialized and a copy is
            // returned, so callers there must use the result.
            CallMethod(obj, "DataPortal_Update");
            return obj;
        }

        private static object CreateBusinessObject(object criteria)
        {
            Type type = criteria.GetType().DeclaringType;
            if (type == null)
                throw new ArgumentException("Criteria must be a class nested in the business class", "criteria");
            return Activator.CreateInstance(type, true);
        }

        private static void CallMethod(object obj, string name, params object[] args)
        {
            MethodInfo method = null;
            for (Type t = obj.GetType(); t != null && method == null; t = t.BaseType)
            {
                foreach (MethodInfo m in t.GetMethods(Flags | BindingFlags.DeclaredOnly))
                {
                    if (m.Name == name && m.GetParameters().Length == args.Length)
                    {
                        method = m;
                        break;
                    }
                }
            }
            if (method == null)
                throw new NotSupportedException(obj.GetType().Name + " has no " + name);
            try
            {
                method.Invoke(obj, args);
            }
            catch (TargetInvocationException ex)
            {
                throw ex.InnerException;
            }
        }
    }
}
