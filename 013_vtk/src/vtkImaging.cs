/*
 * Wraps eight native imaging classes as managed types, so callers can create, configure and cast
 * them through the Module1 interop layer. Most public instance methods take one path: cast the
 * stored m_instance pointer to the native type with a DownCastTo call, throw ApplicationException
 * when that cast yields IntPtr.Zero, then hand the typed pointer to the matching Module1 function
 * and marshal any result back. Default constructors create the native object with a Make call and
 * register it through SetNativePointer, disposing the wrapper if either step throws. Pointer
 * constructors wrap an existing native object instead, and the Dispose overrides add no cleanup of
 * their own beyond forwarding to the base.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
   /// <summary>
   /// Wrapper whose only state is the inherited m_instance pointer; no typed pointer is cached, so
   /// every method below re-casts m_instance on each call and a failed cast is caught at the point
   /// of use.
   /// </summary>
   public class vtkImageLogic : vtkThreadedImageAlgorithm
   {
      /// <summary>
      /// The name comes from the native object behind m_instance, so it reports that object's
      /// native type, which need not match the managed wrapper's type.
      /// </summary>
      public string GetClassName()
      {
         // A zero result means the native object does not cast to this type; the check below
         // throws before any Module1 call can receive a zero pointer.
         IntPtr cppReturn = Module1.DownCastToImageLogic(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr stringReturnValue = Module1.ObjectBaseGetClassName(cppReturn);
         // Marshal.PtrToStringAnsi copies the characters into a new managed string, so the result
         // does not depend on the native buffer afterwards; a zero pointer would give null.
         return Marshal.PtrToStringAnsi(stringReturnValue);
      } // end of GetClassName()
      /// <summary>
      /// Asks the native object for a fresh native object of its kind and wraps the returned
      /// pointer through the cast constructor, so no Make call runs on this path.
      /// </summary>
      public vtkImageLogic NewInstance()
      {
         IntPtr cppReturn = Module1.DownCastToImageLogic(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.ImageLogicNewInstance(cppReturn);
         // false goes to the base pointer constructor as bConst, the same value SafeDownCast
         // passes.
         vtkImageLogic returnObject = new vtkImageLogic(returnCast, false);
         return returnObject;
      } // end of NewInstance()
      
      /// <summary>
      /// The new modifier hides the inherited static SafeDownCast, so the version that runs is
      /// chosen by the class named at the call site. The cast takes two steps: first to the generic
      /// object type, then to this type.
      /// </summary>
      public new static vtkImageLogic SafeDownCast(vtkObject o)
      {
         // A zero from this generic step throws with the same message the type-specific casts use,
         // so the text alone does not show which cast failed.
         IntPtr intermediateCast = Module1.DownCastToObject(o.GetNativePointer());
         if (intermediateCast == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.DownCastToImageLogic(intermediateCast);
         vtkImageLogic returnObject = new vtkImageLogic(returnCast, false);
         return returnObject;
      } // end of SafeDownCast()
      
      /// <summary>
      /// The six SetOperationTo methods share one shape and differ only in the Module1 function
      /// called; the choice is stored only on the native object, and no managed field records which
      /// operation was set.
      /// </summary>
      public void SetOperationToAnd()
      {
         IntPtr cppReturn = Module1.DownCastToImageLogic(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageLogicSetOperationToAnd(cppReturn);
      } // end of SetOperationToAnd()
      public void SetOperationToOr()
      {
         IntPtr cppReturn = Module1.DownCastToImageLogic(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageLogicSetOperationToOr(cppReturn);
      } // end of SetOperationToOr()
      public void SetOperationToXor()
      {
         IntPtr cppReturn = Module1.DownCastToImageLogic(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageLogicSetOperationToXor(cppReturn);
      } // end of SetOperationToXor()
      public void SetOperationToNand()
      {
         IntPtr cppReturn = Module1.DownCastToImageLogic(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageLogicSetOperationToNand(cppReturn);
      } // end of SetOperationToNand()
      public void SetOperationToNor()
      {
         IntPtr cppReturn = Module1.DownCastToImageLogic(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageLogicSetOperationToNor(cppReturn);
      } // end of SetOperationToNor()
      public void SetOperationToNot()
      {
         IntPtr cppReturn = Module1.DownCastToImageLogic(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageLogicSetOperationToNot(cppReturn);
      } // end of SetOperationToNot()
      /// <summary>
      /// Chains to the base bool constructor with false, then creates this type's native object
      /// itself.
      /// </summary>
      public vtkImageLogic() : base(false)
      {
         // alreadyRegistered becomes true only after both MakeImageLogic and SetNativePointer
         // return; if either throws, the finally block sees false and calls base.Dispose(true) on
         // the half-built wrapper. There is no catch, so the original exception still reaches the
         // caller.
         bool alreadyRegistered = false;
         try
         {
            IntPtr newObjectPointer = Module1.MakeImageLogic();
            SetNativePointer(newObjectPointer);
            alreadyRegistered = true;
         }
         finally
         {
            if (!alreadyRegistered)
            {
               base.Dispose(true);
            }
         }
      } // end of vtkImageLogic()
      /// <summary>
      /// Forwards the flag unchanged and creates no native object, so a wrapper built this way has
      /// only what the base constructor sets up.
      /// </summary>
      public vtkImageLogic(bool donothing) : base(donothing)
      {
      } // End of normal Constructor
      /// <summary>
      /// Wraps a native pointer that already exists instead of making one; NewInstance and
      /// SafeDownCast build their results through this constructor.
      /// </summary>
      public vtkImageLogic(IntPtr native, bool bConst) : base(native, bConst)
      {
      } // End of cast constructor
      void hideThis()
      {
      }



      /// <summary>
      /// When disposing is true, base.Dispose(true) sits in a finally block, so it runs even if
      /// code placed in the empty try throws; when false, false is passed straight through.
      /// </summary>
      protected override void Dispose(bool disposing)
      {
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
         {
            base.Dispose(false);
         }
      } // end of Dispose()


   } // end of vtkImageLogic class



   /// <summary>
   /// Same wrapper shape as the class above, with no configuration methods: after construction only
   /// the name query, instance creation and casting are exposed here.
   /// </summary>
   public class vtkImageLuminance : vtkThreadedImageAlgorithm
   {
      public string GetClassName()
      {
         IntPtr cppReturn = Module1.DownCastToImageLuminance(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr stringReturnValue = Module1.ObjectBaseGetClassName(cppReturn);
         return Marshal.PtrToStringAnsi(stringReturnValue);
      } // end of GetClassName()
      /// <summary>
      /// The returned wrapper holds a different native object from this one; nothing about this
      /// instance's configuration is carried over by the managed code.
      /// </summary>
      public vtkImageLuminance NewInstance()
      {
         IntPtr cppReturn = Module1.DownCastToImageLuminance(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.ImageLuminanceNewInstance(cppReturn);
         vtkImageLuminance returnObject = new vtkImageLuminance(returnCast, false);
         return returnObject;
      } // end of NewInstance()
      
      /// <summary>
      /// Each class declares its own SafeDownCast because the static method must name its target
      /// type; calling the inherited one would return the base wrapper type instead.
      /// </summary>
      public new static vtkImageLuminance SafeDownCast(vtkObject o)
      {
         IntPtr intermediateCast = Module1.DownCastToObject(o.GetNativePointer());
         if (intermediateCast == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.DownCastToImageLuminance(intermediateCast);
         vtkImageLuminance returnObject = new vtkImageLuminance(returnCast, false);
         return returnObject;
      } // end of SafeDownCast()
      
      /// <summary>
      /// Construction order matters: the native object must exist before SetNativePointer can
      /// register it, and the flag is set last so that any failure before it triggers disposal.
      /// </summary>
      public vtkImageLuminance() : base(false)
      {
         bool alreadyRegistered = false;
         try
         {
            IntPtr newObjectPointer = Module1.MakeImageLuminance();
            SetNativePointer(newObjectPointer);
            alreadyRegistered = true;
         }
         finally
         {
            if (!alreadyRegistered)
            {
               base.Dispose(true);
            }
         }
      } // end of vtkImageLuminance()
      public vtkImageLuminance(bool donothing) : base(donothing)
      {
      } // End of normal Constructor
      /// <summary>
      /// Used for pointers that come back from native calls; the pointer is wrapped as given, with
      /// no cast or zero check in this constructor.
      /// </summary>
      public vtkImageLuminance(IntPtr native, bool bConst) : base(native, bConst)
      {
      } // End of cast constructor
      void hideThis()
      {
      }



      /// <summary>
      /// No fields of this class need releasing, so both branches only delegate to the base with
      /// the same disposing value.
      /// </summary>
      protected override void Dispose(bool disposing)
      {
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
         {
            base.Dispose(false);
         }
      } // end of Dispose()


   } // end of vtkImageLuminance class



   /// <summary>
   /// Another threaded-filter wrapper with only the common members; any configuration must go
   /// through members inherited from the base wrapper types.
   /// </summary>
   public class vtkImageMagnify : vtkThreadedImageAlgorithm
   {
      public string GetClassName()
      {
         IntPtr cppReturn = Module1.DownCastToImageMagnify(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr stringReturnValue = Module1.ObjectBaseGetClassName(cppReturn);
         return Marshal.PtrToStringAnsi(stringReturnValue);
      } // end of GetClassName()
      /// <summary>
      /// The DownCastToImageMagnify check runs before ImageMagnifyNewInstance, so calling this on a
      /// wrapper whose native object is not of this type throws instead of creating anything.
      /// </summary>
      public vtkImageMagnify NewInstance()
      {
         IntPtr cppReturn = Module1.DownCastToImageMagnify(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.ImageMagnifyNewInstance(cppReturn);
         vtkImageMagnify returnObject = new vtkImageMagnify(returnCast, false);
         return returnObject;
      } // end of NewInstance()
      
      /// <summary>
      /// Both steps start from o's native pointer, not from o's managed type, so a wrapper of a
      /// base type can be cast here when its native object is of this type.
      /// </summary>
      public new static vtkImageMagnify SafeDownCast(vtkObject o)
      {
         IntPtr intermediateCast = Module1.DownCastToObject(o.GetNativePointer());
         if (intermediateCast == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.DownCastToImageMagnify(intermediateCast);
         vtkImageMagnify returnObject = new vtkImageMagnify(returnCast, false);
         return returnObject;
      } // end of SafeDownCast()
      
      /// <summary>
      /// Unlike the bool constructor, this one produces a wrapper that owns a newly made native
      /// object.
      /// </summary>
      public vtkImageMagnify() : base(false)
      {
         bool alreadyRegistered = false;
         try
         {
            IntPtr newObjectPointer = Module1.MakeImageMagnify();
            SetNativePointer(newObjectPointer);
            alreadyRegistered = true;
         }
         finally
         {
            if (!alreadyRegistered)
            {
               base.Dispose(true);
            }
         }
      } // end of vtkImageMagnify()
      public vtkImageMagnify(bool donothing) : base(donothing)
      {
      } // End of normal Constructor
      public vtkImageMagnify(IntPtr native, bool bConst) : base(native, bConst)
      {
      } // End of cast constructor
      void hideThis()
      {
      }



      protected override void Dispose(bool disposing)
      {
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
         {
            base.Dispose(false);
         }
      } // end of Dispose()


   } // end of vtkImageMagnify class



   /// <summary>
   /// Wrapper with the common members only; like the classes above it derives from
   /// vtkThreadedImageAlgorithm.
   /// </summary>
   public class vtkImageMagnitude : vtkThreadedImageAlgorithm
   {
      public string GetClassName()
      {
         IntPtr cppReturn = Module1.DownCastToImageMagnitude(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr stringReturnValue = Module1.ObjectBaseGetClassName(cppReturn);
         return Marshal.PtrToStringAnsi(stringReturnValue);
      } // end of GetClassName()
      public vtkImageMagnitude NewInstance()
      {
         IntPtr cppReturn = Module1.DownCastToImageMagnitude(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.ImageMagnitudeNewInstance(cppReturn);
         vtkImageMagnitude returnObject = new vtkImageMagnitude(returnCast, false);
         return returnObject;
      } // end of NewInstance()
      
      /// <summary>
      /// Returns a new wrapper object on every call, even when o already is of this type.
      /// </summary>
      public new static vtkImageMagnitude SafeDownCast(vtkObject o)
      {
         IntPtr intermediateCast = Module1.DownCastToObject(o.GetNativePointer());
         if (intermediateCast == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.DownCastToImageMagnitude(intermediateCast);
         vtkImageMagnitude returnObject = new vtkImageMagnitude(returnCast, false);
         return returnObject;
      } // end of SafeDownCast()
      
      /// <summary>
      /// If SetNativePointer throws after MakeImageMagnitude succeeds, the same finally path
      /// disposes the wrapper.
      /// </summary>
      public vtkImageMagnitude() : base(false)
      {
         bool alreadyRegistered = false;
         try
         {
            IntPtr newObjectPointer = Module1.MakeImageMagnitude();
            SetNativePointer(newObjectPointer);
            alreadyRegistered = true;
         }
         finally
         {
            if (!alreadyRegistered)
            {
               base.Dispose(true);
            }
         }
      } // end of vtkImageMagnitude()
      public vtkImageMagnitude(bool donothing) : base(donothing)
      {
      } // End of normal Constructor
      public vtkImageMagnitude(IntPtr native, bool bConst) : base(native, bConst)
      {
      } // End of cast constructor
      void hideThis()
      {
      }



      /// <summary>
      /// The try block is empty, so in the disposing branch the finally clause runs unconditionally
      /// right after it.
      /// </summary>
      protected override void Dispose(bool disposing)
      {
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
         {
            base.Dispose(false);
         }
      } // end of Dispose()


   } // end of vtkImageMagnitude class



   /// <summary>
   /// Image source wrapper that derives from vtkImageAlgorithm, not the threaded base, and exposes
   /// setters, one reader and view changes through Zoom and Pan.
   /// </summary>
   public class vtkImageMandelbrotSource : vtkImageAlgorithm
   {
      public string GetClassName()
      {
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr stringReturnValue = Module1.ObjectBaseGetClassName(cppReturn);
         return Marshal.PtrToStringAnsi(stringReturnValue);
      } // end of GetClassName()
      public vtkImageMandelbrotSource NewInstance()
      {
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.ImageMandelbrotSourceNewInstance(cppReturn);
         vtkImageMandelbrotSource returnObject = new vtkImageMandelbrotSource(returnCast, false);
         return returnObject;
      } // end of NewInstance()
      
      public new static vtkImageMandelbrotSource SafeDownCast(vtkObject o)
      {
         IntPtr intermediateCast = Module1.DownCastToObject(o.GetNativePointer());
         if (intermediateCast == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.DownCastToImageMandelbrotSource(intermediateCast);
         vtkImageMandelbrotSource returnObject = new vtkImageMandelbrotSource(returnCast, false);
         return returnObject;
      } // end of SafeDownCast()
      
      /// <summary>
      /// Arguments arrive as min/max pairs per axis, x then y then z, and are passed to Module1 in
      /// exactly that order; no ordering or range check is made in managed code.
      /// </summary>
      public void SetWholeExtent(Int32 minX, Int32 maxX, Int32 minY, Int32 maxY, Int32 minZ, Int32 maxZ)
      {
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMandelbrotSourceSetWholeExtent(cppReturn, minX, maxX, minY, maxY, minZ, maxZ);
      } // end of SetWholeExtent()
      /// <summary>
      /// The three ints are forwarded unchanged; any validation of axis values is left to the
      /// native side.
      /// </summary>
      public void SetProjectionAxes(Int32 x, Int32 y, Int32 z)
      {
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMandelbrotSourceSetProjectionAxes(cppReturn, x, y, z);
      } // end of SetProjectionAxes()
      /// <summary>
      /// The four doubles are passed in parameter order cReal, cImag, xReal, xImag, so swapping
      /// arguments at a call site is not detected here.
      /// </summary>
      public void SetSizeCX(double cReal, double cImag, double xReal, double xImag)
      {
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMandelbrotSourceSetSizeCX(cppReturn, cReal, cImag, xReal, xImag);
      } // end of SetSizeCX()
      /// <summary>
      /// Reads four doubles from the native array whose address Module1 returns and copies them
      /// into a new managed array, so the result is a snapshot that later native changes do not
      /// update.
      /// </summary>
      public double[] GetSizeCX()
      {
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr mOpReturnValue = Module1.ImageMandelbrotSourceGetSizeCX(cppReturn);
         // The length 4 is fixed in the wrapper; the native array is assumed to hold at least four
         // doubles, and nothing here checks its size.
         double[] mOpReturn = new double[4];
         UInt32 mOpLupe;
         for (mOpLupe = 0; mOpLupe < 4; mOpLupe++)
         {
            // Element i is read as a 64-bit integer at byte offset i*8 and reinterpreted bit for
            // bit as a double, so element 3 comes from offset 24; mOpLupe is UInt32, so the
            // product is cast to int for ReadInt64.
            mOpReturn[mOpLupe] = BitConverter.Int64BitsToDouble(Marshal.ReadInt64(mOpReturnValue, (int)(mOpLupe * 8)));
         }
         return mOpReturn;
      } // end of GetSizeCX()
      /// <summary>
      /// The factor is forwarded unchanged; the wrapper neither validates it nor refreshes any
      /// array previously returned by GetSizeCX.
      /// </summary>
      public void Zoom(double factor)
      {
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMandelbrotSourceZoom(cppReturn, factor);
      } // end of Zoom()
      /// <summary>
      /// Three doubles go to the native Pan call in x, y, z order with no checks in managed code.
      /// </summary>
      public void Pan(double x, double y, double z)
      {
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMandelbrotSourcePan(cppReturn, x, y, z);
      } // end of Pan()
      /// <summary>
      /// Both this object and source must cast to this native type before the native call, which
      /// receives this object's pointer first and the source's second.
      /// </summary>
      public void CopyOriginAndSample(vtkImageMandelbrotSource source)
      {
         IntPtr sourceTemp = source.GetNativePointer();
         // The source is cast before this instance, so a source of the wrong native type throws
         // before this object's own pointer is checked.
         IntPtr sourceTempUse = Module1.DownCastToImageMandelbrotSource(sourceTemp);
         if (sourceTempUse == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr cppReturn = Module1.DownCastToImageMandelbrotSource(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMandelbrotSourceCopyOriginAndSample(cppReturn, sourceTempUse);
      } // end of CopyOriginAndSample()
      /// <summary>
      /// Builds the source's native object through MakeImageMandelbrotSource with the same
      /// register-or-dispose guard the filter wrappers use.
      /// </summary>
      public vtkImageMandelbrotSource() : base(false)
      {
         bool alreadyRegistered = false;
         try
         {
            IntPtr newObjectPointer = Module1.MakeImageMandelbrotSource();
            SetNativePointer(newObjectPointer);
            alreadyRegistered = true;
         }
         finally
         {
            if (!alreadyRegistered)
            {
               base.Dispose(true);
            }
         }
      } // end of vtkImageMandelbrotSource()
      public vtkImageMandelbrotSource(bool donothing) : base(donothing)
      {
      } // End of normal Constructor
      /// <summary>
      /// Wraps the pointer as given; SafeDownCast uses it with the result of the second cast.
      /// </summary>
      public vtkImageMandelbrotSource(IntPtr native, bool bConst) : base(native, bConst)
      {
      } // End of cast constructor
      void hideThis()
      {
      }



      /// <summary>
      /// Dispose follows the same delegate-only pattern as the other wrappers in this namespace.
      /// </summary>
      protected override void Dispose(bool disposing)
      {
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
         {
            base.Dispose(false);
         }
      } // end of Dispose()


   } // end of vtkImageMandelbrotSource class



   /// <summary>
   /// Base wrapper for the two color-mapping classes that follow; its output-format setters are
   /// inherited by both.
   /// </summary>
   public class vtkImageMapToColors : vtkThreadedImageAlgorithm
   {
      public string GetClassName()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToColors(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr stringReturnValue = Module1.ObjectBaseGetClassName(cppReturn);
         return Marshal.PtrToStringAnsi(stringReturnValue);
      } // end of GetClassName()
      public vtkImageMapToColors NewInstance()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToColors(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.ImageMapToColorsNewInstance(cppReturn);
         vtkImageMapToColors returnObject = new vtkImageMapToColors(returnCast, false);
         return returnObject;
      } // end of NewInstance()
      
      /// <summary>
      /// Casting to this type also accepts a native object of a derived type if the native cast
      /// allows it; the wrapper returned is still this base type.
      /// </summary>
      public new static vtkImageMapToColors SafeDownCast(vtkObject o)
      {
         IntPtr intermediateCast = Module1.DownCastToObject(o.GetNativePointer());
         if (intermediateCast == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.DownCastToImageMapToColors(intermediateCast);
         vtkImageMapToColors returnObject = new vtkImageMapToColors(returnCast, false);
         return returnObject;
      } // end of SafeDownCast()
      
      /// <summary>
      /// The four SetOutputFormatTo methods differ only in the Module1 function called. When
      /// invoked on a subclass wrapper, they still cast m_instance with DownCastToImageMapToColors,
      /// not with the subclass's own cast.
      /// </summary>
      public void SetOutputFormatToRGBA()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToColors(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMapToColorsSetOutputFormatToRGBA(cppReturn);
      } // end of SetOutputFormatToRGBA()
      public void SetOutputFormatToRGB()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToColors(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMapToColorsSetOutputFormatToRGB(cppReturn);
      } // end of SetOutputFormatToRGB()
      public void SetOutputFormatToLuminanceAlpha()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToColors(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMapToColorsSetOutputFormatToLuminanceAlpha(cppReturn);
      } // end of SetOutputFormatToLuminanceAlpha()
      public void SetOutputFormatToLuminance()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToColors(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         Module1.ImageMapToColorsSetOutputFormatToLuminance(cppReturn);
      } // end of SetOutputFormatToLuminance()
      /// <summary>
      /// Only a direct new vtkImageMapToColors() reaches MakeImageMapToColors; the subclass default
      /// constructors chain to the bool constructor below instead.
      /// </summary>
      public vtkImageMapToColors() : base(false)
      {
         bool alreadyRegistered = false;
         try
         {
            IntPtr newObjectPointer = Module1.MakeImageMapToColors();
            SetNativePointer(newObjectPointer);
            alreadyRegistered = true;
         }
         finally
         {
            if (!alreadyRegistered)
            {
               base.Dispose(true);
            }
         }
      } // end of vtkImageMapToColors()
      /// <summary>
      /// This is the constructor the two subclasses reach through base(false); its empty body means
      /// a subclass's default constructor never runs MakeImageMapToColors, so only the subclass's
      /// own Make call creates a native object.
      /// </summary>
      public vtkImageMapToColors(bool donothing) : base(donothing)
      {
      } // End of normal Constructor
      /// <summary>
      /// Subclass cast constructors chain here with the same native pointer, so the one pointer
      /// serves both the subclass and the inherited setters.
      /// </summary>
      public vtkImageMapToColors(IntPtr native, bool bConst) : base(native, bConst)
      {
      } // End of cast constructor
      void hideThis()
      {
      }



      /// <summary>
      /// Subclass Dispose overrides call base.Dispose, which lands here and then continues down to
      /// vtkThreadedImageAlgorithm.
      /// </summary>
      protected override void Dispose(bool disposing)
      {
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
         {
            base.Dispose(false);
         }
      } // end of Dispose()


   } // end of vtkImageMapToColors class



   /// <summary>
   /// Extends vtkImageMapToColors without adding setters; GetClassName, NewInstance and
   /// SafeDownCast are redeclared so they cast to and return this type.
   /// </summary>
   public class vtkImageMapToRGBA : vtkImageMapToColors
   {
      public string GetClassName()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToRGBA(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr stringReturnValue = Module1.ObjectBaseGetClassName(cppReturn);
         return Marshal.PtrToStringAnsi(stringReturnValue);
      } // end of GetClassName()
      /// <summary>
      /// The result is typed as this class even though the inherited setters treat the native
      /// object as the parent type.
      /// </summary>
      public vtkImageMapToRGBA NewInstance()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToRGBA(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.ImageMapToRGBANewInstance(cppReturn);
         vtkImageMapToRGBA returnObject = new vtkImageMapToRGBA(returnCast, false);
         return returnObject;
      } // end of NewInstance()
      
      public new static vtkImageMapToRGBA SafeDownCast(vtkObject o)
      {
         IntPtr intermediateCast = Module1.DownCastToObject(o.GetNativePointer());
         if (intermediateCast == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.DownCastToImageMapToRGBA(intermediateCast);
         vtkImageMapToRGBA returnObject = new vtkImageMapToRGBA(returnCast, false);
         return returnObject;
      } // end of SafeDownCast()
      
      /// <summary>
      /// base(false) selects vtkImageMapToColors(bool), whose body is empty, so MakeImageMapToRGBA
      /// is the only native object created for this wrapper.
      /// </summary>
      public vtkImageMapToRGBA() : base(false)
      {
         bool alreadyRegistered = false;
         try
         {
            IntPtr newObjectPointer = Module1.MakeImageMapToRGBA();
            SetNativePointer(newObjectPointer);
            alreadyRegistered = true;
         }
         finally
         {
            if (!alreadyRegistered)
            {
               base.Dispose(true);
            }
         }
      } // end of vtkImageMapToRGBA()
      public vtkImageMapToRGBA(bool donothing) : base(donothing)
      {
      } // End of normal Constructor
      /// <summary>
      /// Chains through the parent's cast constructor, which forwards the same pointer further down
      /// the base chain.
      /// </summary>
      public vtkImageMapToRGBA(IntPtr native, bool bConst) : base(native, bConst)
      {
      } // End of cast constructor
      void hideThis()
      {
      }



      /// <summary>
      /// Forwards to vtkImageMapToColors.Dispose with the same flag, which in turn forwards to its
      /// own base.
      /// </summary>
      protected override void Dispose(bool disposing)
      {
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
        {
            base.Dispose(false);
         }
      } // end of Dispose()


   } // end of vtkImageMapToRGBA class



   /// <summary>
   /// Second subclass of vtkImageMapToColors; it is built the same way as vtkImageMapToRGBA and
   /// shares the inherited output-format setters.
   /// </summary>
   public class vtkImageMapToWindowLevelColors : vtkImageMapToColors
   {
      public string GetClassName()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToWindowLevelColors(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr stringReturnValue = Module1.ObjectBaseGetClassName(cppReturn);
         return Marshal.PtrToStringAnsi(stringReturnValue);
      } // end of GetClassName()
      /// <summary>
      /// Calling NewInstance through a reference typed as vtkImageMapToColors runs the parent's
      /// method, which returns the parent wrapper type; the method is chosen by static type.
      /// </summary>
      public vtkImageMapToWindowLevelColors NewInstance()
      {
         IntPtr cppReturn = Module1.DownCastToImageMapToWindowLevelColors(m_instance);
         if (cppReturn == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.ImageMapToWindowLevelColorsNewInstance(cppReturn);
         vtkImageMapToWindowLevelColors returnObject = new vtkImageMapToWindowLevelColors(returnCast, false);
         return returnObject;
      } // end of NewInstance()
      
      public new static vtkImageMapToWindowLevelColors SafeDownCast(vtkObject o)
      {
         IntPtr intermediateCast = Module1.DownCastToObject(o.GetNativePointer());
         if (intermediateCast == IntPtr.Zero)
         {
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         }
         IntPtr returnCast = Module1.DownCastToImageMapToWindowLevelColors(intermediateCast);
         vtkImageMapToWindowLevelColors returnObject = new vtkImageMapToWindowLevelColors(returnCast, false);
         return returnObject;
      } // end of SafeDownCast()
      
      /// <summary>
      /// Like the sibling subclass, this skips the parent's Make call through base(false) and
      /// creates its own native object with MakeImageMapToWindowLevelColors.
      /// </summary>
      public vtkImageMapToWindowLevelColors() : base(false)
      {
         bool alreadyRegistered = false;
         try
         {
            // If this call throws, alreadyRegistered stays false and the finally block disposes
            // the wrapper before the exception leaves the constructor.
            IntPtr newObjectPointer = Module1.MakeImageMapToWindowLevelColors();
            SetNativePointer(newObjectPointer);
            alreadyRegistered = true;
         }
         finally
         {
            if (!alreadyRegistered)
            {
               base.Dispose(true);
            }
         }
      } // end of vtkImageMapToWindowLevelColors()
      public vtkImageMapToWindowLevelColors(bool donothing) : base(donothing)
      {
      } // End of normal Constructor
      public vtkImageMapToWindowLevelColors(IntPtr native, bool bConst) : base(native, bConst)
      {
      } // End of cast constructor
      void hideThis()
      {
      }



      /// <summary>
      /// No state of this class needs releasing, so both branches delegate to the parent's Dispose
      /// with the same flag.
      /// </summary>
      protected override void Dispose(bool disposing)
      {
         if (disposing)
         {
            try
            {
            }
            finally
            {
               base.Dispose(true);
            }
         }
         else
         {
            base.Dispose(false);
         }
      } // end of Dispose()


   } // end of vtkImageMapToWindowLevelColors class



} // end of namespace
