/*
 * Exposes a native volume property object to managed code through thin forwarding methods. Every
 * call reads the base-class pointer m_instance and downcasts it by class name, throwing
 * ApplicationException if that gives null. It then calls the same-named native method with the
 * arguments unchanged. Methods that take wrapper objects resolve the argument's native pointer the
 * same way first, so both checks pass before the native setter runs. Pointer results come back as
 * new managed wrappers and strings as managed copies. The constructors and Dispose hand the native
 * pointer to and from the base class.
 */
namespace vtk
{
    using System;
    using System.Runtime.InteropServices;
    
    
    // C' Class vtkVolumeProperty
    public unsafe class vtkVolumeProperty : vtkObject
    {
        
        // C' method GetClassName
        public string GetClassName()
        {
            // Downcasts to the volume-property class, not just the root type, so the name is read
            // only from an object that passed that check; a failed downcast throws before any
            // string is touched.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(((char*)(op2->GetClassName())));
            // Variablen typ marshal
            string retString = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retIntPtr);
            // The returned string is a managed copy, so it stays unchanged however the native
            // object is later modified.
            return retString;
        }
        
        // C' method NewInstance
        public vtkVolumeProperty NewInstance()
        {
            // Each call wraps the native result in a new managed wrapper with bConst false; the
            // wrapper is neither reused nor cached.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->NewInstance());
            // c++
            return new vtkVolumeProperty(retIntPtr, false);
        }
        
        // C' method SafeDownCast
        public static vtkVolumeProperty SafeDownCast(vtkObject o)
        {
            // Accepts any managed vtkObject. The pointer of o is resolved as the root type first,
            // throwing if that yields null. It is then downcast by name to the volume-property
            // class, and that result is wrapped with bConst false. A null o throws
            // NullReferenceException here.
            global::vtkObject* op = ((global::vtkObject*)(o.GetNativePointer().ToPointer()));
            global::vtkObject* op2;
            if ((op2 = (global::vtkObject*)(op->VTKDownCast("vtkObject"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr((void*)(op2->VTKDownCast("vtkVolumeProperty")));
            // c++
            return new vtkVolumeProperty(retIntPtr, false);
        }
        
        // C' method DeepCopy
        public void DeepCopy(vtkVolumeProperty p)
        {
            // The source p is resolved before this instance, so a p of the wrong native type
            // throws before this object's pointer is read; a null p throws NullReferenceException
            // at GetNativePointer.
            global::vtkObject* op = ((global::vtkObject*)(p.GetNativePointer().ToPointer()));
            global::vtkVolumeProperty* vtkp;
            if ((vtkp = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Reusing op for this instance loses nothing, because vtkp already holds the source's
            // downcast pointer; only after both checks pass does the native DeepCopy run.
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->DeepCopy( vtkp);
        }
        
        // C' method SetInterpolationTypeToNearest
        public void SetInterpolationTypeToNearest()
        {
            // Takes no argument and returns nothing; after the guard it makes one native call, so
            // the effect can only be seen through getters such as GetInterpolationTypeAsString.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetInterpolationTypeToNearest();
        }
        
        // C' method SetInterpolationTypeToLinear
        public void SetInterpolationTypeToLinear()
        {
            // Uses the same guard as SetInterpolationTypeToNearest; the two methods differ only in
            // which native method they invoke.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetInterpolationTypeToLinear();
        }
        
        // C' method GetInterpolationTypeAsString
        public string GetInterpolationTypeAsString()
        {
            // Returns a managed copy of the native text; the copy does not follow later
            // interpolation setter calls, so it must be fetched again after them.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(((char*)(op2->GetInterpolationTypeAsString())));
            // Variablen typ marshal
            string retString = System.Runtime.InteropServices.Marshal.PtrToStringAnsi(retIntPtr);
            return retString;
        }
        
        // C' method SetColor
        public void SetColor(vtkColorTransferFunction f)
        {
            // Here op2 names the argument's color-transfer pointer and op3 this object, the
            // reverse of the single-pointer methods where op2 is this object. A wrong-typed
            // argument throws before this instance is downcast.
            global::vtkObject* op = ((global::vtkObject*)(f.GetNativePointer().ToPointer()));
            global::vtkColorTransferFunction* op2;
            if ((op2 = (global::vtkColorTransferFunction*)(op->VTKDownCast("vtkColorTransferFunction"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // op is reassigned to this instance only after op2 has captured the argument's
            // pointer, so the argument lookup is not lost.
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op3;
            if ((op3 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op3->SetColor( op2);
        }
        
        // C' method SetColor
        public void SetColor(int index, vtkColorTransferFunction function)
        {
            // Runs the same two checks as the one-argument overload. index goes to the native call
            // unchanged with no range check on the managed side; for example, SetColor(1,
            // function) forwards 1 and function's downcast pointer.
            global::vtkObject* op = ((global::vtkObject*)(function.GetNativePointer().ToPointer()));
            global::vtkColorTransferFunction* op2;
            if ((op2 = (global::vtkColorTransferFunction*)(op->VTKDownCast("vtkColorTransferFunction"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op3;
            if ((op3 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op3->SetColor( index, op2);
        }
        
        // C' method SetColor
        public void SetColor(vtkPiecewiseFunction f)
        {
            // Shares its name with the color-transfer overload; C# picks this one from f's wrapper
            // type, and it calls the native SetColor that takes a piecewise-function pointer.
            global::vtkObject* op = ((global::vtkObject*)(f.GetNativePointer().ToPointer()));
            global::vtkPiecewiseFunction* op2;
            if ((op2 = (global::vtkPiecewiseFunction*)(op->VTKDownCast("vtkPiecewiseFunction"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op3;
            if ((op3 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op3->SetColor( op2);
        }
        
        // C' method SetColor
        public void SetColor(int index, vtkPiecewiseFunction function)
        {
            // Indexed piecewise-function form. A null function throws NullReferenceException at
            // GetNativePointer before this instance is looked at, and index is forwarded without
            // bounds checking.
            global::vtkObject* op = ((global::vtkObject*)(function.GetNativePointer().ToPointer()));
            global::vtkPiecewiseFunction* op2;
            if ((op2 = (global::vtkPiecewiseFunction*)(op->VTKDownCast("vtkPiecewiseFunction"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op3;
            if ((op3 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op3->SetColor( index, op2);
        }
        
        // C' method GetColorChannels
        public int GetColorChannels()
        {
            // Returns the native int unchanged; nothing is cached, so each call repeats the
            // downcast and queries the native object again.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetColorChannels();
        }
        
        // C' method GetColorChannels
        public int GetColorChannels(int index)
        {
            // index is passed as it is; the managed side imposes no bounds, so any limit lies with
            // the native getter.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetColorChannels( index);
        }
        
        // C' method GetGrayTransferFunction
        public vtkPiecewiseFunction GetGrayTransferFunction()
        {
            // The returned native pointer is wrapped as it is in a new vtkPiecewiseFunction with
            // bConst false, so two calls give two managed wrappers even when the native side
            // returns the same pointer.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetGrayTransferFunction());
            // c++
            return new vtkPiecewiseFunction(retIntPtr, false);
        }
        
        // C' method GetGrayTransferFunction
        public vtkPiecewiseFunction GetGrayTransferFunction(int index)
        {
            // Indexed form of the gray getter: index is forwarded unchanged, and the result gets
            // the same fresh-wrapper treatment as the unindexed overload.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetGrayTransferFunction( index));
            // c++
            return new vtkPiecewiseFunction(retIntPtr, false);
        }
        
        // C' method GetRGBTransferFunction
        public vtkColorTransferFunction GetRGBTransferFunction()
        {
            // Wraps the result as a vtkColorTransferFunction, the type
            // SetColor(vtkColorTransferFunction) accepts, so the returned wrapper can be passed
            // back into that setter, where it is downcast again.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetRGBTransferFunction());
            // c++
            return new vtkColorTransferFunction(retIntPtr, false);
        }
        
        // C' method GetRGBTransferFunction
        public vtkColorTransferFunction GetRGBTransferFunction(int index)
        {
            // index is forwarded unchanged, as in the indexed setters; each call builds a new
            // vtkColorTransferFunction wrapper around the returned pointer.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetRGBTransferFunction( index));
            // c++
            return new vtkColorTransferFunction(retIntPtr, false);
        }
        
        // C' method SetScalarOpacity
        public void SetScalarOpacity(vtkPiecewiseFunction f)
        {
            // Checks the argument first and then this instance, as SetColor does; if either
            // downcast fails the exception is thrown and the native SetScalarOpacity is never
            // called.
            global::vtkObject* op = ((global::vtkObject*)(f.GetNativePointer().ToPointer()));
            global::vtkPiecewiseFunction* op2;
            if ((op2 = (global::vtkPiecewiseFunction*)(op->VTKDownCast("vtkPiecewiseFunction"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op3;
            if ((op3 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op3->SetScalarOpacity( op2);
        }
        
        // C' method SetScalarOpacity
        public void SetScalarOpacity(int index, vtkPiecewiseFunction function)
        {
            // Indexed setter: a null function throws NullReferenceException before any native
            // call, and index reaches the native setter exactly as given, for example 0 stays 0.
            global::vtkObject* op = ((global::vtkObject*)(function.GetNativePointer().ToPointer()));
            global::vtkPiecewiseFunction* op2;
            if ((op2 = (global::vtkPiecewiseFunction*)(op->VTKDownCast("vtkPiecewiseFunction"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op3;
            if ((op3 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op3->SetScalarOpacity( index, op2);
        }
        
        // C' method GetScalarOpacity
        public vtkPiecewiseFunction GetScalarOpacity()
        {
            // Wraps the native piecewise-function pointer in a new managed object with bConst
            // false, like the other function getters in this class.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetScalarOpacity());
            // c++
            return new vtkPiecewiseFunction(retIntPtr, false);
        }
        
        // C' method GetScalarOpacity
        public vtkPiecewiseFunction GetScalarOpacity(int index)
        {
            // Indexed getter; index is not validated here, and the returned pointer is wrapped
            // whatever its value.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetScalarOpacity( index));
            // c++
            return new vtkPiecewiseFunction(retIntPtr, false);
        }
        
        // C' method SetScalarOpacityUnitDistance
        public void SetScalarOpacityUnitDistance(double distance)
        {
            // The double is passed straight through; no sign or zero check happens here, so values
            // such as 0.0 or a negative number reach the native setter unchanged.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetScalarOpacityUnitDistance( distance);
        }
        
        // C' method SetScalarOpacityUnitDistance
        public void SetScalarOpacityUnitDistance(int index, double distance)
        {
            // Index comes first, then distance, in the same order as the native call;
            // SetScalarOpacityUnitDistance(0, 2.5) forwards 0 and 2.5 as they are.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetScalarOpacityUnitDistance( index, distance);
        }
        
        // C' method GetScalarOpacityUnitDistance
        public double GetScalarOpacityUnitDistance()
        {
            // Returns the native double directly; only the downcast guard stands between the
            // caller and the native getter.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetScalarOpacityUnitDistance();
        }
        
        // C' method GetScalarOpacityUnitDistance
        public double GetScalarOpacityUnitDistance(int index)
        {
            // Indexed form of the getter above; index passes through unchanged and the double
            // comes back unconverted.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetScalarOpacityUnitDistance( index);
        }
        
        // C' method SetGradientOpacity
        public void SetGradientOpacity(vtkPiecewiseFunction function)
        {
            // Follows the same order as SetScalarOpacity: the argument's downcast to the
            // piecewise-function class must succeed before this instance is resolved and the
            // native setter runs.
            global::vtkObject* op = ((global::vtkObject*)(function.GetNativePointer().ToPointer()));
            global::vtkPiecewiseFunction* op2;
            if ((op2 = (global::vtkPiecewiseFunction*)(op->VTKDownCast("vtkPiecewiseFunction"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op3;
            if ((op3 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op3->SetGradientOpacity( op2);
        }
        
        // C' method SetGradientOpacity
        public void SetGradientOpacity(int index, vtkPiecewiseFunction function)
        {
            // index and the argument's downcast pointer are forwarded together; a wrong-typed
            // function throws ApplicationException before index is used at all.
            global::vtkObject* op = ((global::vtkObject*)(function.GetNativePointer().ToPointer()));
            global::vtkPiecewiseFunction* op2;
            if ((op2 = (global::vtkPiecewiseFunction*)(op->VTKDownCast("vtkPiecewiseFunction"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op3;
            if ((op3 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op3->SetGradientOpacity( index, op2);
        }
        
        // C' method GetGradientOpacity
        public vtkPiecewiseFunction GetGradientOpacity()
        {
            // Wraps the pointer from the native GetGradientOpacity in a new vtkPiecewiseFunction
            // with bConst false; each call produces a separate managed object.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetGradientOpacity());
            // c++
            return new vtkPiecewiseFunction(retIntPtr, false);
        }
        
        // C' method GetGradientOpacity
        public vtkPiecewiseFunction GetGradientOpacity(int index)
        {
            // Indexed getter; index goes straight through, and nothing on the managed side links
            // this result to earlier SetGradientOpacity calls.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetGradientOpacity( index));
            // c++
            return new vtkPiecewiseFunction(retIntPtr, false);
        }
        
        // C' method GetStoredGradientOpacity
        public vtkPiecewiseFunction GetStoredGradientOpacity()
        {
            // Calls a native getter distinct from GetGradientOpacity; this wrapper does not relate
            // the two results and wraps whichever pointer the native call returns.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetStoredGradientOpacity());
            // c++
            return new vtkPiecewiseFunction(retIntPtr, false);
        }
        
        // C' method GetStoredGradientOpacity
        public vtkPiecewiseFunction GetStoredGradientOpacity(int index)
        {
            // Indexed form; the same fresh-wrapper rule applies, so comparing two results by
            // reference would say they differ even for one native pointer.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // Declaration fuer opi
            System.IntPtr retIntPtr = new System.IntPtr(op2->GetStoredGradientOpacity( index));
            // c++
            return new vtkPiecewiseFunction(retIntPtr, false);
        }
        
        // C' method SetShade
        public void SetShade(int value)
        {
            // value is passed as a raw int with no range check; ShadeOn and ShadeOff call their
            // own native methods rather than going through this wrapper.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetShade( value);
        }
        
        // C' method SetShade
        public void SetShade(int index, int value)
        {
            // Takes two ints, index first and then value, in the same order as the native call;
            // for example, SetShade(0, 1) forwards 0 and then 1.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetShade( index, value);
        }
        
        // C' method GetShade
        public int GetShade()
        {
            // Returns the native int as is, so it reflects whatever SetShade, ShadeOn or ShadeOff
            // last left on the native side.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetShade();
        }
        
        // C' method GetShade
        public int GetShade(int index)
        {
            // Indexed read; index is neither checked nor remembered by this wrapper.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetShade( index);
        }
        
        // C' method ShadeOn
        public void ShadeOn()
        {
            // Takes no argument; after the guard it makes a single native call, with no
            // managed-side state updated.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->ShadeOn();
        }
        
        // C' method ShadeOn
        public void ShadeOn(int index)
        {
            // Indexed ShadeOn; index goes through unchanged, and a failed downcast throws before
            // it is used.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->ShadeOn( index);
        }
        
        // C' method ShadeOff
        public void ShadeOff()
        {
            // Counterpart to ShadeOn with an identical guard; only the native method invoked
            // differs.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->ShadeOff();
        }
        
        // C' method ShadeOff
        public void ShadeOff(int index)
        {
            // Indexed ShadeOff; like every method here, it re-reads m_instance and repeats the
            // downcast rather than keeping the native pointer between calls.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->ShadeOff( index);
        }
        
        // C' method SetAmbient
        public void SetAmbient(double value)
        {
            // The double goes straight through; no clamping is done here, so 1.5 or -0.2 reach the
            // native setter unchanged.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetAmbient( value);
        }
        
        // C' method SetAmbient
        public void SetAmbient(int index, double value)
        {
            // index comes first and then value; SetAmbient(1, 0.3) forwards 1 and 0.3 as they are.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetAmbient( index, value);
        }
        
        // C' method GetAmbient
        public double GetAmbient()
        {
            // Returns the native double unchanged, without caching.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetAmbient();
        }
        
        // C' method GetAmbient
        public double GetAmbient(int index)
        {
            // Indexed read; index is forwarded without a range check.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetAmbient( index);
        }
        
        // C' method SetDiffuse
        public void SetDiffuse(double value)
        {
            // Same forwarding as SetAmbient; the managed side applies no limits, so the native
            // object receives the exact double given.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetDiffuse( value);
        }
        
        // C' method SetDiffuse
        public void SetDiffuse(int index, double value)
        {
            // Indexed setter; arguments keep their order, so SetDiffuse(2, 0.7) forwards 2 and
            // then 0.7.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetDiffuse( index, value);
        }
        
        // C' method GetDiffuse
        public double GetDiffuse()
        {
            // Each call repeats the downcast guard before reading the native value.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetDiffuse();
        }
        
        // C' method GetDiffuse
        public double GetDiffuse(int index)
        {
            // Indexed getter; index is not validated here.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetDiffuse( index);
        }
        
        // C' method SetSpecular
        public void SetSpecular(double value)
        {
            // Passes the double through unchanged; values outside any expected range are not
            // rejected on the managed side.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetSpecular( value);
        }
        
        // C' method SetSpecular
        public void SetSpecular(int index, double value)
        {
            // Indexed setter: index is forwarded first and value second, exactly as received.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetSpecular( index, value);
        }
        
        // C' method GetSpecular
        public double GetSpecular()
        {
            // Returns the native double directly after the guard.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetSpecular();
        }
        
        // C' method GetSpecular
        public double GetSpecular(int index)
        {
            // Indexed getter with no managed bounds check on index.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetSpecular( index);
        }
        
        // C' method SetSpecularPower
        public void SetSpecularPower(double value)
        {
            // No validation of value happens here, so 0.0, very large or negative values all reach
            // the native setter as given.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetSpecularPower( value);
        }
        
        // C' method SetSpecularPower
        public void SetSpecularPower(int index, double value)
        {
            // Indexed form; SetSpecularPower(0, 20.0) forwards 0 and 20.0 unchanged.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            op2->SetSpecularPower( index, value);
        }
        
        // C' method GetSpecularPower
        public double GetSpecularPower()
        {
            // Returns the native double as is, after the usual downcast guard.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetSpecularPower();
        }
        
        // C' method GetSpecularPower
        public double GetSpecularPower(int index)
        {
            // The last indexed getter; like the others, it throws ApplicationException if
            // m_instance no longer downcasts to the volume-property class.
            global::vtkObject* op = ((global::vtkObject*)(m_instance.ToPointer()));
            global::vtkVolumeProperty* op2;
            if ((op2 = (global::vtkVolumeProperty*)(op->VTKDownCast("vtkVolumeProperty"))) == null)
            {
                throw new System.ApplicationException(
                    "Could not downcast pointer to native class.");
            }
            // c++
            return op2->GetSpecularPower( index);
        }
        
        // C' Constructor vtkVolumeProperty()
        public vtkVolumeProperty() : 
                base(false)
        {
            // Becomes true only after SetNativePointer returns, so the finally block can tell a
            // completed construction from an interrupted one.
            bool unwindHappened = false;
            try
            {
                // c++
                // Deklaration nativePtr
                System.IntPtr nativePtr = new System.IntPtr(global::vtkVolumeProperty.New());
                // "base.SetNativePointer" of super class
                base.SetNativePointer(nativePtr);
                // Setting the flag as the last statement of the try means any exception from New
                // or SetNativePointer leaves it false.
                unwindHappened = true;
            }
            finally
            {
                // Taken only on an exception; base.Dispose(true) runs before the exception
                // propagates out of the constructor.
                if ((unwindHappened == false))
                {
                    base.Dispose(true);
                }
            }
        }
        
        // C' Constructor vtkVolumeProperty(bool donothing)
        public vtkVolumeProperty([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing) : 
                base(donothing)
        {
        }
        
        // C' Constructor vtkVolumeProperty(native, bConst)
        public vtkVolumeProperty(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst) : 
                base(native, bConst)
        {
        }
        
        // C' method Dispose
        private void _Dispose()
        {
            // c# empty
        }
        
        /// <summary>
        /// When A_0 is true, the empty _Dispose runs first, and base.Dispose(true) sits in a
        /// finally so the base cleanup runs even if _Dispose throws. When A_0 is false, only
        /// base.Dispose(false) runs.
        /// </summary>
        protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool A_0)
        {
            if (A_0)
            {
                try
                {
                    _Dispose();
                }
                finally
                {
                    base.Dispose(true);
                }
                // The return keeps the true path from falling through to base.Dispose(false), so
                // the base runs exactly once per call.
                return;
            }
            base.Dispose(false);
        }
    }
}
