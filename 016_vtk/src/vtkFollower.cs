/*
 * Wraps a native follower object so managed code can query and copy it. Each instance method turns
 * the stored m_instance pointer back into a native follower pointer through Module1, throws
 * ApplicationException when that yields zero, and then calls the matching native function. Native
 * pointers that come back are wrapped in new vtkFollower objects built with the (pointer, false)
 * constructor, and native strings are copied out with Marshal.PtrToStringAnsi. The default
 * constructor creates the native object and stores its pointer, and Dispose passes cleanup on to
 * the base class.
 */
namespace vtk
{
   using System;
   using System.Runtime.InteropServices;
   
   public class vtkFollower : vtkActor
   {
      /// <summary>Return the name of this class.</summary>
      public unsafe string GetClassName()
      {
         // The stored pointer is cast again on every call, so a pointer that is not a follower is
         // caught here with an exception before any native function runs.
         global::vtkFollower* __inref_ = Module1.vtkFollower_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         sbyte* __ret = Module1.vtkObjectBase_GetClassName((global::vtkObjectBase*)__inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         // PtrToStringAnsi copies the bytes up to the terminating zero into a new managed string,
         // so the result does not depend on the native buffer afterwards, and a zero pointer gives
         // null.
         return (string)System.Runtime.InteropServices.Marshal.PtrToStringAnsi(__result0);
      }
      public unsafe vtkFollower NewInstance()
      {
         global::vtkFollower* __inref_ = Module1.vtkFollower_SafeDownCast((global::vtkObjectBase*)this.m_instance.ToPointer());
         if ((IntPtr)__inref_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         global::vtkFollower* __ret = Module1.vtkFollower_NewInstance(__inref_);
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkFollower(__result0, false);
      }
      /// <summary>
      /// Downcast to vtkFollower.</summary>
      public static unsafe vtkFollower SafeDownCast(vtkObject o)
      {
         // Casting a null o to vtkObjectBase leaves it null, so GetNativePointer throws
         // NullReferenceException before any native call is made.
         global::vtkObject* arg0_ = Module1.vtkObject_SafeDownCast((global::vtkObjectBase*)((vtkObjectBase)o).GetNativePointer().ToPointer());
         if ((IntPtr)arg0_ == IntPtr.Zero)
            throw new System.ApplicationException("Could not downcast pointer to native class.");
         global::vtkFollower* __ret = global::Module1.vtkFollower_SafeDownCast((global::vtkObjectBase*) arg0_);
         // A valid object of some other class passes the first cast but fails this one, and that
         // case returns null instead of throwing.
         if ((IntPtr)__ret == IntPtr.Zero)
            return null;
         IntPtr __result0;
         __result0 = new IntPtr(__ret);
         return new vtkFollower(__result0, false);
      }
      /// <summary>
      /// Creates a follower.</summary>
      public unsafe vtkFollower()
         : base(false)
      {
         // The flag stays false if Create or SetNativePointer throws, so the finally block
         // disposes the partly built wrapper while the exception still propagates.
         bool allSuccessful = false;
         try {
            IntPtr ptr0 = new System.IntPtr((void*) Module1.vtkFollower_Create());
            this.SetNativePointer(ptr0);
            allSuccessful = true;
         }
         finally { if (!allSuccessful) this.Dispose(true); }
      }
      public vtkFollower([In()] [MarshalAs(UnmanagedType.U1)]
 bool donothing)
         : base(donothing)
      {
      }
      public vtkFollower(System.IntPtr native, [In()] [MarshalAs(UnmanagedType.U1)]
 bool bConst)
         : base(native, bConst)
      {
      }
      private void __MarshalFree()
      {
         {
         }
      }
      /// <summary>
      /// Both branches pass the flag to the base class unchanged; only the disposing branch first
      /// calls __MarshalFree, whose body is empty.
      /// </summary>
      protected override void Dispose([In()] [MarshalAs(UnmanagedType.U1)]
 bool disposing)
      {
         if (disposing) {
            { this.__MarshalFree(); }
            base.Dispose(true);
         }
         else {
            base.Dispose(false);
         }
      }
   }
}
