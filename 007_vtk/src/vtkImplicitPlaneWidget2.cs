/*
 * Wraps a native implicit-plane widget object for managed code. Each method first looks up the
 * managed wrapper registered for m_instance, throws if that wrapper is not of this type, and then
 * calls a native entry point with the wrapper's native pointer. The parameterless constructor
 * creates the native object, while the other two constructors either wrap an existing pointer or
 * leave creation to the base class.
 */
using System;
using System.Runtime.InteropServices;
using vtk;

namespace vtk
{
  public partial class vtkImplicitPlaneWidget2 : vtkAbstractWidget
  {
    #region Methods from the Class Interface

    /// <summary>
    /// Standard methods for the class.
    /// </summary>
    public  string GetClassName()
    {
    IntPtr tempReturn;
    // The as-cast gives null when the registered wrapper is missing or is of another type, and
    // that null is turned into the exception below.
    vtkImplicitPlaneWidget2 refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget2;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    tempReturn = vtkImplicitPlaneWidget2_GetClassName_52(refthis.GetNativePointer());

    // Copies the native ANSI string into a new managed string.
    return Marshal.PtrToStringAnsi(tempReturn);
    }
    public  new vtkImplicitPlaneWidget2 NewInstance()
    {
    IntPtr tempReturn;
    vtkImplicitPlaneWidget2 refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget2;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    tempReturn = vtkImplicitPlaneWidget2_NewInstance_53(refthis.GetNativePointer());

    // The returned native pointer is wrapped in a new managed object, with false passed as bConst.
    return new vtkImplicitPlaneWidget2(tempReturn, false);
    }

    public static new vtkImplicitPlaneWidget2 SafeDownCast(vtkObject o)
    {
    IntPtr tempReturn;

    IntPtr tempo = o.GetNativePointer();
    vtkObject refo = vtkObjectBase.GetCSharpObject(tempo) as vtkObject;
    if (null == refo)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    tempReturn = vtkImplicitPlaneWidget2_SafeDownCast(refo.GetNativePointer());
    return new vtkImplicitPlaneWidget2(tempReturn, false);
    }



    /// <summary>
    /// Specify an instance of vtkWidgetRepresentation used to represent this
    /// widget in the scene. Note that the representation is a subclass of vtkProp
    /// so it can be added to the renderer independent of the widget.
    /// </summary>
    public  void SetRepresentation(vtkImplicitPlaneRepresentation r)
    {
    // The representation is looked up through its own native pointer, so a wrapper not registered
    // as this representation type is rejected before any native call; a null r throws
    // NullReferenceException here.
    vtkImplicitPlaneRepresentation locr = vtkObjectBase.GetCSharpObject(r.GetNativePointer()) as vtkImplicitPlaneRepresentation;
    if (null == locr)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkImplicitPlaneWidget2 refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkImplicitPlaneWidget2;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkImplicitPlaneWidget2_SetRepresentation_55(refthis.GetNativePointer(),locr.GetNativePointer());
    }

    #endregion





    #region Class Constructors and Destructors

    public  vtkImplicitPlaneWidget2()
      : base(false) // Don't allow vtkobject to create the native object
    {
      // The native object is created here because base(false) stops the base class from creating
      // one.
      IntPtr tempReturn = vtkImplicitPlaneWidget2_vtkImplicitPlaneWidget2_51();
      bool success = false;
      try
      {
        SetNativePointer(tempReturn);
        success = true;
      }
      finally
      {
        // If SetNativePointer throws, the partly built wrapper is disposed before the exception
        // propagates.
        if (!success)
        {
          Dispose(true);
        }
      }
    }

    public vtkImplicitPlaneWidget2(bool donothing)
    	: base(donothing)
    {
    }

    public vtkImplicitPlaneWidget2(IntPtr native, bool bConst)
    	: base(native, bConst)
    {
    }

    #endregion

   #region Protected Members
        /// <summary>
        /// Holds no resources of its own, so both branches only defer to the base Dispose.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                try
                {
                }
                finally { base.Dispose(disposing); }
            }
           else { base.Dispose(disposing); }
        }

    #endregion




  }
}
