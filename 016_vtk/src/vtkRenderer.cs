/*
 * Exposes a native renderer to managed code through thin wrapper methods that share one pattern.
 * Each object argument is cast to its expected native class, then the handle in m_instance is cast
 * to the renderer class. A zero result from either cast raises ApplicationException before any
 * native call is made. Results come back as plain ints and doubles, an ANSI string, a six-element
 * array copied out of native memory, or a newly allocated managed wrapper around a returned
 * pointer. Props, volumes, lights and cullers are added and removed by native pointer. The
 * constructors and Dispose tie the wrapper's lifetime to its base class.
 */
using System;
using System.Runtime.InteropServices;
using vtk;

namespace vtk
{
  public partial class vtkRenderer : vtkViewport
      {
          
          /// <summary>
          /// Reads the native class name as a zero-terminated ANSI string. PtrToStringAnsi builds a
          /// managed copy, so the result stays valid after the call, and a zero pointer gives null.
          /// </summary>
          public string GetClassName()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      sbyte* ptrRetVal = (sbyte*)vtkRenderer_GetClassName(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return Marshal.PtrToStringAnsi(retVal);
                }
          }
          
          /// <summary>
          /// Wraps whatever pointer the native NewInstance returns in a fresh vtkRenderer, passing
          /// false as bConst like every other getter here.
          /// </summary>
          public vtkRenderer NewInstance()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_NewInstance(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkRenderer(retVal, false);
                }
          }
          
          /// <summary>
          /// Casts in two steps. The argument's pointer must first pass the native vtkObject cast,
          /// or ApplicationException is thrown. That result is then cast to the renderer class and
          /// wrapped. A null o fails earlier, with NullReferenceException from GetNativePointer.
          /// </summary>
          public static vtkRenderer SafeDownCast(vtkObject o)
          {
                unsafe {
                      void* ptrO = vtkObject_SafeDownCast(o.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrO) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_SafeDownCast(ptrO);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkRenderer(retVal, false);
                }
          }
          
          /// <summary>
          /// The argument is checked before the renderer handle, so a p that is not a native prop
          /// throws before this object's own handle is examined. A null p throws
          /// NullReferenceException from GetNativePointer. The other methods taking an object
          /// argument keep this same order.
          /// </summary>
          public void AddActor(vtkProp p)
          {
                unsafe {
                      void* ptrp = vtkProp_SafeDownCast(p.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrp) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_AddActor(mySelf, ptrp);
                }
          }
          
          /// <summary>
          /// Accepts any vtkProp rather than a volume type, so the managed side only checks that
          /// the argument is a native prop.
          /// </summary>
          public void AddVolume(vtkProp p)
          {
                unsafe {
                      void* ptrp = vtkProp_SafeDownCast(p.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrp) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_AddVolume(mySelf, ptrp);
                }
          }
          
          /// <summary>
          /// Only the native pointer of p is passed on; the managed wrapper itself is not recorded
          /// anywhere on this side.
          /// </summary>
          public void RemoveActor(vtkProp p)
          {
                unsafe {
                      void* ptrp = vtkProp_SafeDownCast(p.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrp) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_RemoveActor(mySelf, ptrp);
                }
          }
          
          public void RemoveVolume(vtkProp p)
          {
                unsafe {
                      void* ptrp = vtkProp_SafeDownCast(p.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrp) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_RemoveVolume(mySelf, ptrp);
                }
          }
          
          /// <summary>
          /// Only an object that passes the native vtkLight cast gets through; any other object is
          /// rejected here with ApplicationException.
          /// </summary>
          public void AddLight(vtkLight arg0)
          {
                unsafe {
                      void* ptrarg0 = vtkLight_SafeDownCast(arg0.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrarg0) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_AddLight(mySelf, ptrarg0);
                }
          }
          
          public void RemoveLight(vtkLight arg0)
          {
                unsafe {
                      void* ptrarg0 = vtkLight_SafeDownCast(arg0.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrarg0) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_RemoveLight(mySelf, ptrarg0);
                }
          }
          
          /// <summary>
          /// Takes no argument, so only a failed cast of the renderer handle can throw before the
          /// native call.
          /// </summary>
          public void RemoveAllLights()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_RemoveAllLights(mySelf);
                }
          }
          
          /// <summary>
          /// Each call allocates a new vtkLightCollection wrapper around the returned pointer. Two
          /// calls therefore give distinct managed objects even for the same native collection, so
          /// compare them by native pointer rather than by reference.
          /// </summary>
          public vtkLightCollection GetLights()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_GetLights(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkLightCollection(retVal, false);
                }
          }
          
          public void CreateLight()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_CreateLight(mySelf);
                }
          }
          
          public vtkVolumeCollection GetVolumes()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_GetVolumes(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkVolumeCollection(retVal, false);
                }
          }
          
          /// <summary>
          /// The wrapper type is fixed here as vtkActorCollection, even though AddActor accepts any
          /// vtkProp; the contents come from the native side.
          /// </summary>
          public vtkActorCollection GetActors()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_GetActors(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkActorCollection(retVal, false);
                }
          }
          
          /// <summary>
          /// The camera is cast to the native vtkCamera class before the renderer handle, and both
          /// must be nonzero before the native setter runs.
          /// </summary>
          public void SetActiveCamera(vtkCamera arg0)
          {
                unsafe {
                      void* ptrarg0 = vtkCamera_SafeDownCast(arg0.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrarg0) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_SetActiveCamera(mySelf, ptrarg0);
                }
          }
          
          /// <summary>
          /// The returned pointer is wrapped as given, so a zero pointer still yields a vtkCamera
          /// object rather than null.
          /// </summary>
          public vtkCamera GetActiveCamera()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_GetActiveCamera(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkCamera(retVal, false);
                }
          }
          
          /// <summary>
          /// A culler passes only if it survives the native vtkCuller cast; the renderer handle is
          /// checked after it.
          /// </summary>
          public void AddCuller(vtkCuller arg0)
          {
                unsafe {
                      void* ptrarg0 = vtkCuller_SafeDownCast(arg0.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrarg0) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_AddCuller(mySelf, ptrarg0);
                }
          }
          
          public void RemoveCuller(vtkCuller arg0)
          {
                unsafe {
                      void* ptrarg0 = vtkCuller_SafeDownCast(arg0.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrarg0) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_RemoveCuller(mySelf, ptrarg0);
                }
          }
          
          /// <summary>
          /// Like the other collection getters, this builds a new vtkCullerCollection wrapper on
          /// every call.
          /// </summary>
          public vtkCullerCollection GetCullers()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_GetCullers(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkCullerCollection(retVal, false);
                }
          }
          
          /// <summary>
          /// Returns the native int count unchanged; no managed cache is kept, so each call asks
          /// the native renderer again.
          /// </summary>
          public int VisibleActorCount()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      int retVal = vtkRenderer_VisibleActorCount(mySelf);
                      return retVal;
                }
          }
          
          public int VisibleVolumeCount()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      int retVal = vtkRenderer_VisibleVolumeCount(mySelf);
                      return retVal;
                }
          }
          
          /// <summary>
          /// Copies exactly six doubles out of the native buffer into a new managed array, so later
          /// native changes do not reach the returned array. The values come in per-axis min/max
          /// pairs, the order of ResetCamera's parameters. For example, a single unit cube at the
          /// origin gives {0, 1, 0, 1, 0, 1}.
          /// </summary>
          public double[] ComputeVisiblePropBounds()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      double* ptrRetVal = (double*)vtkRenderer_ComputeVisiblePropBounds(mySelf);
                      // One min and one max per axis for three axes gives the fixed length of six.
                      uint count = (uint)6;
                      uint i = (uint)0;
                      double[] retVal = new double[count];
                      for ( ; i < count; ++i )
                      {
                          // Reads straight through the native pointer; the loop assumes the native
                          // buffer holds at least six doubles.
                          retVal[(uint)i] = ptrRetVal[(uint)i];
                      }
                      return retVal;
                }
          }
          
          /// <summary>
          /// The six bounds go to the first native overload as xmin, xmax, ymin, ymax, zmin, zmax,
          /// the order ComputeVisiblePropBounds returns. Its array entries 0 to 5 can therefore be
          /// passed in sequence.
          /// </summary>
          public void ResetCameraClippingRange(double xmin, double xmax, double ymin, double ymax, double zmin, double zmax)
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_ResetCameraClippingRange_1(mySelf, xmin, xmax, ymin, ymax, zmin, zmax);
                }
          }
          
          /// <summary>
          /// Without bounds, this calls the second native overload, which works from the renderer's
          /// own state.
          /// </summary>
          public void ResetCameraClippingRange()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_ResetCameraClippingRange_2(mySelf);
                }
          }
          
          /// <summary>
          /// Takes the same six-value bounds order as ResetCameraClippingRange and maps to the
          /// first native ResetCamera overload.
          /// </summary>
          public void ResetCamera(double xmin, double xmax, double ymin, double ymax, double zmin, double zmax)
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_ResetCamera_1(mySelf, xmin, xmax, ymin, ymax, zmin, zmax);
                }
          }
          
          /// <summary>
          /// The parameterless form maps to the second native overload and passes only the renderer
          /// handle.
          /// </summary>
          public void ResetCamera()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_ResetCamera_2(mySelf);
                }
          }
          
          /// <summary>
          /// The window is cast to the native vtkRenderWindow class first, so a wrong object type
          /// throws before the renderer handle is checked.
          /// </summary>
          public void SetRenderWindow(vtkRenderWindow arg0)
          {
                unsafe {
                      void* ptrarg0 = vtkRenderWindow_SafeDownCast(arg0.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrarg0) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_SetRenderWindow(mySelf, ptrarg0);
                }
          }
          
          /// <summary>
          /// Builds a new vtkRenderWindow wrapper around the returned pointer on every call, with
          /// no null check on the pointer.
          /// </summary>
          public vtkRenderWindow GetRenderWindow()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_GetRenderWindow(mySelf);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkRenderWindow(retVal, false);
                }
          }
          
          /// <summary>
          /// Returns the native int flag as is, without converting it to bool; callers test it
          /// against zero.
          /// </summary>
          public int Transparent()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      int retVal = vtkRenderer_Transparent(mySelf);
                      return retVal;
                }
          }
          
          /// <summary>
          /// Pixel coordinates go to the native GetZ_1 entry as ints, and the double it returns is
          /// handed back unchanged.
          /// </summary>
          public double GetZ(int x, int y)
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      double retVal = vtkRenderer_GetZ_1(mySelf, x, y);
                      return retVal;
                }
          }
          
          /// <summary>
          /// The four selection values are passed in the order x1, y1, x2, y2. Whatever path
          /// pointer comes back, including zero, is wrapped in a new vtkAssemblyPath. Callers must
          /// therefore check the wrapper's native pointer rather than test the result for null.
          /// </summary>
          public vtkAssemblyPath PickProp(double selectionX1, double selectionY1, double selectionX2, double selectionY2)
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* ptrRetVal = vtkRenderer_PickProp(mySelf, selectionX1, selectionY1, selectionX2, selectionY2);
                      IntPtr retVal = (IntPtr)ptrRetVal;
                      return new vtkAssemblyPath(retVal, false);
                }
          }
          
          /// <summary>
          /// Returns the native double unchanged, with no managed computation.
          /// </summary>
          public double GetTiledAspectRatio()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      double retVal = vtkRenderer_GetTiledAspectRatio(mySelf);
                      return retVal;
                }
          }
          
          /// <summary>
          /// Like Transparent, this returns the native int flag rather than a bool.
          /// </summary>
          public int IsActiveCameraCreated()
          {
                unsafe {
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      int retVal = vtkRenderer_IsActiveCameraCreated(mySelf);
                      return retVal;
                }
          }
          
          /// <summary>
          /// The delegate must pass the native vtkRendererDelegate cast before the renderer handle
          /// is checked and the setter is called.
          /// </summary>
          public void SetDelegate(vtkRendererDelegate d)
          {
                unsafe {
                      void* ptrd = vtkRendererDelegate_SafeDownCast(d.GetNativePointer().ToPointer());
                      if (IntPtr.Zero == (IntPtr)ptrd) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      void* mySelf = vtkRenderer_SafeDownCast(m_instance.ToPointer());
                      if (IntPtr.Zero == (IntPtr)mySelf) {
                           throw new System.ApplicationException("Could not downcast pointer to native class.");
                      }
                      vtkRenderer_SetDelegate(mySelf, ptrd);
                }
          }
          

          /// <summary>
          /// base(false) builds the wrapper without a native object. vtkRenderer_New then creates
          /// the native renderer, and SetNativePointer attaches it.
          /// </summary>
          public vtkRenderer() : base(false)
          {
                bool ownsInstance = false;
                try
                {
                      unsafe {
                           IntPtr ptr = (IntPtr)vtkRenderer_New();
                           SetNativePointer(ptr);
                           ownsInstance = true;
                      }
                }
                finally
                {
                      // If New or SetNativePointer threw, ownsInstance is still false. The
                      // half-built wrapper is then disposed before the exception propagates.
                      if (!ownsInstance)
                      {
                           base.Dispose(true);
                      }
                }
          }
          
          public vtkRenderer(
              [MarshalAs(UnmanagedType.U1)] bool donothing
          ) : base(donothing)
          {
          }
          
          /// <summary>
          /// Adopts an existing native pointer; every getter in this class uses this constructor
          /// with bConst set to false.
          /// </summary>
          public vtkRenderer(
              IntPtr native,
              [MarshalAs(UnmanagedType.U1)] bool bConst
          ) : base(native, bConst)
          {
          }
          
          private void vtkRenderer_base_finalize()
          {
          }
          
          protected override void Dispose(
              [MarshalAs(UnmanagedType.U1)] bool a
          )
          {
                // When the flag is true, the class hook vtkRenderer_base_finalize runs first, and
                // the finally block ensures base.Dispose(true) runs even if the hook throws. When
                // the flag is false, only base.Dispose(false) runs and the hook is skipped.
                if (a)
                {
                      try
                      {
                           vtkRenderer_base_finalize();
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
          }

      }

}
