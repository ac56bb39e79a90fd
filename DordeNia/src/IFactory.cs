using System.Collections.Generic;
using System.Runtime.InteropServices;

namespace DordeNia
{
    /*
    * Various factories create various objects genericly
    */
    public interface IFactory
    {
        // Call once per plugin module to register object factories
        [return: MarshalAs(UnmanagedType.U1)]
        bool RegisterFactory(ref IObjectFactory pObjectFactories, string pModuleName, string pModuleVersion);

        // Creates exactly one of the classes ("CGridCartesian" or "CGridRectangularNetworkAnalyzerNormalized2D") cf. GetClassNames
        // pass null for Id to generate a unique object id
        CSmartPtr_CBaseObject_IBaseObject CreateObject(string pClassName, string pId);

        // Destroys the object with the id pId
        [return: MarshalAs(UnmanagedType.U1)]
        bool DestroyObject(string pId);

        // Lists the classnames that this factory can create
        void GetClassNames(ref List<string> classNameVector);

        // Checks ("CGridCartesian" or "CGridRectangularNetworkAnalyzerNormalized2D")
        [return: MarshalAs(UnmanagedType.U1)]
        bool HasClassName(string pClassName);
    }

}
