using System;
using System.Runtime.InteropServices;
using vtk;

namespace vtk
{
  /// <summary>
  /// Represent a line for use with the vtkLineWidget2
  /// </summary>
  /// <remarks>
  /// This class is a concrete representation for the
  /// vtkLineWidget2. It represents the state of the line widget and
  /// a position for each of its two handles. The line itself is
  /// represented with a vtkLineSource which is drawn in yellow by
  /// default. The handles are spheres while the line is drawn with a
  /// tubeFilter which is simply a tube around the line - the intent is that the
  /// tube is easier to pick.
  /// @sa
  /// vtkLineWidget2
  /// </remarks>
  public partial class vtkLineRepresentation : vtkWidgetRepresentation
  {
    #region Methods from the Class Interface

    /// <summary>
    /// Standard methods for the class.
    /// </summary>
    public  string GetClassName()
    {
    IntPtr tempReturn;
    // Only a registered wrapper of this exact type may reach the native calls. Anything else
    // throws.
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The name is copied into a managed string. The native buffer is neither owned nor freed here.
    tempReturn = vtkLineRepresentation_GetClassName_75(refthis.GetNativePointer());

    return Marshal.PtrToStringAnsi(tempReturn);
    }
    public  new vtkLineRepresentation NewInstance()
    {
    IntPtr tempReturn;
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // Wraps a new native object of the same class with bConst false.
    tempReturn = vtkLineRepresentation_NewInstance_76(refthis.GetNativePointer());

    return new vtkLineRepresentation(tempReturn, false);
    }

    public static new vtkLineRepresentation SafeDownCast(vtkObject o)
    {
    IntPtr tempReturn;

    // A null o throws here, before the registration check.
    IntPtr tempo = o.GetNativePointer();
    vtkObject refo = vtkObjectBase.GetCSharpObject(tempo) as vtkObject;
    if (null == refo)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    tempReturn = vtkLineRepresentation_SafeDownCast(refo.GetNativePointer());
    return new vtkLineRepresentation(tempReturn, false);
    }



    /// <summary>
    /// Get the two positions defining this line widget.
    /// </summary>
    public   double[] GetPoint1WorldPosition()
    {
      // Returns a new three-element copy. Changing it does not move the handle.
      IntPtr tempReturn;
      vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
      if (null == refthis)
      {
      throw new ApplicationException("Could not downcast pointer to native class.");
      }

      tempReturn = vtkLineRepresentation_GetPoint1WorldPosition_92(refthis.GetNativePointer());

      double[] resultToReturn = new double[3];
      for (uint i=0; i<3; ++i)
      {
      // Reads doubles at byte offsets i*8, that is 0, 8, 16 for i = 0, 1, 2, reinterpreting the
      // raw bits.
      resultToReturn[i] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(tempReturn, (int)(i*8)));
      }

    return resultToReturn;
    }

    public   double[] GetPoint1DisplayPosition()
    {
    IntPtr tempReturn;
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // Same three-double layout as the world position, copied out into a detached array.
    tempReturn = vtkLineRepresentation_GetPoint1DisplayPosition_93(refthis.GetNativePointer());

      double[] resultToReturn = new double[3];
      for (uint i=0; i<3; ++i)
      {
      resultToReturn[i] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(tempReturn, (int)(i*8)));
      }

    return resultToReturn;
    }


    public   double[] GetPoint2DisplayPosition()
    {
    IntPtr tempReturn;
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    tempReturn = vtkLineRepresentation_GetPoint2DisplayPosition_94(refthis.GetNativePointer());

      double[] resultToReturn = new double[3];
      for (uint i=0; i<3; ++i)
      {
      resultToReturn[i] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(tempReturn, (int)(i*8)));
      }

    return resultToReturn;
    }

  public  double[] GetPoint2WorldPosition()
    {
    IntPtr tempReturn;
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // Each call returns a new array. Repeated calls never share storage.
    tempReturn = vtkLineRepresentation_GetPoint2WorldPosition_95(refthis.GetNativePointer());

      double[] resultToReturn = new double[3];
      for (uint i=0; i<3; ++i)
      {
      resultToReturn[i] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(tempReturn, (int)(i*8)));
      }

    return resultToReturn;
    }

    public   void SetHandleRepresentation(vtkPointHandleRepresentation3D handle)
    {
    // handle must be non-null and registered. It is checked before this object, and only its
    // native pointer is passed on.
    vtkPointHandleRepresentation3D lochandle = vtkObjectBase.GetCSharpObject(handle.GetNativePointer()) as vtkPointHandleRepresentation3D;
    if (null == lochandle)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkLineRepresentation_SetHandleRepresentation_98(refthis.GetNativePointer(),lochandle.GetNativePointer());
    }


    /// <summary>
    /// Create the default widget handle. If the handle exists, then this
    /// method will remove it and create a new one of the type specified by
    /// the HandleRepresentation ivar.
    /// </summary>
    public   void InstantiateHandleRepresentation()
    {
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // Runs on the native side only. Per the summary above, it replaces any existing handle.
    vtkLineRepresentation_InstantiateHandleRepresentation_99(refthis.GetNativePointer());
    }

    /// <summary>
    /// Set / Get the resolution (number of subdivisions) of the line.
    /// </summary>
    public  void SetResolution(int res)
    {
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // res is forwarded without validation on this side.
    vtkLineRepresentation_SetResolution_100(refthis.GetNativePointer(),res);
    }


    public  int GetResolution()
    {
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    // The int comes back by value, so no memory is read or copied here.
    return  vtkLineRepresentation_GetResolution_101(refthis.GetNativePointer());
    }

    /// <summary>
    /// Grab the polydata (including points) that defines the line.  This
    /// is the polydata that actually gets rendered into the scene. The
    /// polydata is initially defined by the PointPlacer.
    /// </summary>
    public  void GetPolyData(vtkPolyData pd)
    {
    // pd is filled in place and remains owned by the caller. A null or unregistered pd throws
    // first.
    vtkPolyData locpd = vtkObjectBase.GetCSharpObject(pd.GetNativePointer()) as vtkPolyData;
    if (null == locpd)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }
    vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
    if (null == refthis)
    {
    throw new ApplicationException("Could not downcast pointer to native class.");
    }

    vtkLineRepresentation_GetPolyData_103(refthis.GetNativePointer(),locpd.GetNativePointer());
    }


    #endregion

    /// <summary>
    /// Get the length of the line.
    /// </summary>
    public double GetDistance()
    {
      vtkLineRepresentation refthis = vtkObjectBase.GetCSharpObject(m_instance) as vtkLineRepresentation;
      if (null == refthis)
      {
        throw new ApplicationException("Could not downcast pointer to native class.");
      }

      // A plain double is returned by value, unlike the position getters that read native memory.
      return vtkLineRepresentation_GetDistance_104(refthis.GetNativePointer());
    }


    #region Class Constructors and Destructors

    /// <summary>
    /// base(false) prevents a second native object. The one created below is the only one.
    /// </summary>
    public  vtkLineRepresentation()
      : base(false) // Don't allow vtkobject to create the native object
    {
      IntPtr tempReturn = vtkLineRepresentation_vtkLineRepresentation_74();
      bool success = false;
      try
      {
        SetNativePointer(tempReturn);
        success = true;
      }
      finally
      {
        // If adopting the native pointer throws, Dispose(true) cleans up and the exception still
        // reaches the caller.
        if (!success)
        {
          Dispose(true);
        }
      }
    }

    public vtkLineRepresentation(bool donothing)
    	: base(donothing)
    {
    }

    /// <summary>
    /// Adopts an existing native pointer. NewInstance and SafeDownCast build their results through
    /// here.
    /// </summary>
    public vtkLineRepresentation(IntPtr native, bool bConst)
    	: base(native, bConst)
    {
    }

    #endregion

   #region Protected Members
        /// <summary>
        /// No resources of its own. Both branches end in base.Dispose.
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
