/*
 * Managed wrapper around a native VTK stream tracer, which holds no managed state of its own
 * beyond the inherited native pointer. Every method except the constructors, the static
 * SafeDownCast and Dispose first casts the held m_instance pointer to the stream tracer type
 * through NativeMethods. If that cast yields zero, the method throws ApplicationException;
 * otherwise it forwards its arguments to the matching native call. The settings fall into groups:
 * the input source (a data set or an algorithm output), the integrator (a solver object, an
 * integer type or named Runge-Kutta choices), and propagation and step-size limits that each pair
 * a value with a unit. Integration direction and the interpolator prototype are the remaining
 * settings. Getters therefore return whatever the native object currently holds.
 */
using System;
using System.Runtime.InteropServices;

namespace vtk
{
	public class vtkStreamTracer : vtkPolyDataAlgorithm
	{
		/// <summary>
		/// Asks the native object for its class name and copies the returned ANSI C string into a
		/// new managed string; Marshal.PtrToStringAnsi gives null if the native call returns a zero
		/// pointer.
		/// </summary>
		public string GetClassName()
		{
			// This guard recurs in every wrapped method: a zero result means m_instance does not
			// resolve to a native stream tracer, so the call is refused with ApplicationException
			// rather than handing a zero pointer to native code.
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr intPtr = NativeMethods.vtkObjectBase_GetClassName(tracer);
			return Marshal.PtrToStringAnsi(intPtr);
		}

		/// <summary>
		/// Has the native object create another instance of its own class, then wraps the returned
		/// pointer in a new managed vtkStreamTracer with bConst false, the same flag SafeDownCast
		/// uses.
		/// </summary>
		public vtkStreamTracer NewInstance()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStreamTracer_NewInstance(tracer);
			return new vtkStreamTracer(native, bConst: false);
		}

		/// <summary>
		/// Converts any wrapped vtkObject in two native casts, first to vtkObject, where a zero
		/// result throws, then to vtkStreamTracer. A null argument fails with
		/// NullReferenceException at GetNativePointer before any native call is made.
		/// </summary>
		public static vtkStreamTracer SafeDownCast(vtkObject o)
		{
			IntPtr input = NativeMethods.vtkObject_SafeDownCast(o.GetNativePointer());
			if (input == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStreamTracer_SafeDownCast(input);
			return new vtkStreamTracer(native, bConst: false);
		}

		/// <summary>
		/// The argument is cast and checked before this object is, so an argument that is not a
		/// data set throws without the tracer being touched. A null source throws
		/// NullReferenceException.
		/// </summary>
		public void SetSource(vtkDataSet source)
		{
			IntPtr native = NativeMethods.vtkDataSet_SafeDownCast(source.GetNativePointer());
			if (native == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetSource(tracer, native);
		}

		/// <summary>
		/// Wraps whatever pointer the native getter returns in a new vtkDataSet, passing false as
		/// the second argument. Each call builds a separate managed wrapper, so two calls return
		/// two distinct objects even for the same native source.
		/// </summary>
		public vtkDataSet GetSource()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr native = NativeMethods.vtkStreamTracer_GetSource(tracer);
			return new vtkDataSet(native, false);
		}

		/// <summary>
		/// Takes an algorithm output instead of a data set object; as in SetSource, the argument's
		/// cast is checked before the tracer's own cast.
		/// </summary>
		public void SetSourceConnection(vtkAlgorithmOutput algOutput)
		{
			IntPtr native = NativeMethods.vtkAlgorithmOutput_SafeDownCast(algOutput.GetNativePointer());
			if (native == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetSourceConnection(tracer, native);
		}

		/// <summary>
		/// Hands a solver object to the native tracer, checking the argument before this object, in
		/// the same order as SetSource.
		/// </summary>
		public void SetIntegrator(vtkInitialValueProblemSolver arg0)
		{
			IntPtr native = NativeMethods.vtkInitialValueProblemSolver_SafeDownCast(arg0.GetNativePointer());
			if (native == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetIntegrator(tracer, native);
		}

		/// <summary>
		/// Selects the integrator by integer code, which is passed through unchecked;
		/// GetIntegratorType reads the stored code back.
		/// </summary>
		public void SetIntegratorType(int type)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetIntegratorType(tracer, type);
		}

		public int GetIntegratorType()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetIntegratorType(tracer);
		}

		/// <summary>
		/// The named integrator choices, like this one and the two that follow, each call their own
		/// native entry point, so callers need no integer code.
		/// </summary>
		public void SetIntegratorTypeToRungeKutta2()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetIntegratorTypeToRungeKutta2(tracer);
		}

		public void SetIntegratorTypeToRungeKutta4()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetIntegratorTypeToRungeKutta4(tracer);
		}

		public void SetIntegratorTypeToRungeKutta45()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetIntegratorTypeToRungeKutta45(tracer);
		}

		/// <summary>
		/// Sets only the propagation value; its unit stays whatever the native object already
		/// holds.
		/// </summary>
		public void SetMaximumPropagation(double max)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumPropagation(tracer, max);
		}

		/// <summary>
		/// Sets unit and value in one native call, e.g. SetMaximumPropagation(unit, 100.0) in place
		/// of SetMaximumPropagationUnit(unit) followed by SetMaximumPropagation(100.0).
		/// </summary>
		public void SetMaximumPropagation(int unit, double max)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumPropagation(tracer, unit, max);
		}

		/// <summary>
		/// Changes only the unit. This wrapper does no conversion, so a value set under one unit is
		/// afterwards read together with the new one.
		/// </summary>
		public void SetMaximumPropagationUnit(int unit)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumPropagationUnit(tracer, unit);
		}

		/// <summary>
		/// Unit and value are read by two separate native calls, GetMaximumPropagationUnit and
		/// GetMaximumPropagation.
		/// </summary>
		public int GetMaximumPropagationUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetMaximumPropagationUnit(tracer);
		}

		public double GetMaximumPropagation()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetMaximumPropagation(tracer);
		}

		/// <summary>
		/// The named unit setters for time, length and cell length each go through their own native
		/// call, so callers need no integer code.
		/// </summary>
		public void SetMaximumPropagationUnitToTimeUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumPropagationUnitToTimeUnit(tracer);
		}

		public void SetMaximumPropagationUnitToLengthUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumPropagationUnitToLengthUnit(tracer);
		}

		public void SetMaximumPropagationUnitToCellLengthUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumPropagationUnitToCellLengthUnit(tracer);
		}

		/// <summary>
		/// Minimum integration step follows the same pattern as maximum propagation: a value-only
		/// setter, a unit-and-value overload, a unit setter, two getters and three named unit
		/// setters.
		/// </summary>
		public void SetMinimumIntegrationStep(double step)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMinimumIntegrationStep(tracer, step);
		}

		/// <summary>
		/// Stores unit and step together in one native call.
		/// </summary>
		public void SetMinimumIntegrationStep(int unit, double step)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMinimumIntegrationStep(tracer, unit, step);
		}

		/// <summary>
		/// Stores the unit alone, leaving the stored step value untouched by this wrapper.
		/// </summary>
		public void SetMinimumIntegrationStepUnit(int unit)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMinimumIntegrationStepUnit(tracer, unit);
		}

		public int GetMinimumIntegrationStepUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetMinimumIntegrationStepUnit(tracer);
		}

		public double GetMinimumIntegrationStep()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetMinimumIntegrationStep(tracer);
		}

		/// <summary>
		/// These named unit setters mirror the ones for maximum propagation, each with its own
		/// native entry point.
		/// </summary>
		public void SetMinimumIntegrationStepUnitToTimeUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMinimumIntegrationStepUnitToTimeUnit(tracer);
		}

		public void SetMinimumIntegrationStepUnitToLengthUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMinimumIntegrationStepUnitToLengthUnit(tracer);
		}

		public void SetMinimumIntegrationStepUnitToCellLengthUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMinimumIntegrationStepUnitToCellLengthUnit(tracer);
		}

		/// <summary>
		/// Maximum integration step uses the same value and unit pattern as the minimum step above.
		/// </summary>
		public void SetMaximumIntegrationStep(double step)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumIntegrationStep(tracer, step);
		}

		/// <summary>
		/// Stores unit and step together in one native call.
		/// </summary>
		public void SetMaximumIntegrationStep(int unit, double step)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumIntegrationStep(tracer, unit, step);
		}

		/// <summary>
		/// Stores the unit alone; the stored step value is not converted here.
		/// </summary>
		public void SetMaximumIntegrationStepUnit(int unit)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumIntegrationStepUnit(tracer, unit);
		}

		public int GetMaximumIntegrationStepUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetMaximumIntegrationStepUnit(tracer);
		}

		public double GetMaximumIntegrationStep()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetMaximumIntegrationStep(tracer);
		}

		/// <summary>
		/// These named unit setters cover time, length and cell length for the maximum step.
		/// </summary>
		public void SetMaximumIntegrationStepUnitToTimeUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumIntegrationStepUnitToTimeUnit(tracer);
		}

		public void SetMaximumIntegrationStepUnitToLengthUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumIntegrationStepUnitToLengthUnit(tracer);
		}

		public void SetMaximumIntegrationStepUnitToCellLengthUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetMaximumIntegrationStepUnitToCellLengthUnit(tracer);
		}

		/// <summary>
		/// Initial integration step uses the same value and unit pattern as the minimum and maximum
		/// steps.
		/// </summary>
		public void SetInitialIntegrationStep(double step)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetInitialIntegrationStep(tracer, step);
		}

		/// <summary>
		/// Stores unit and step together in one native call.
		/// </summary>
		public void SetInitialIntegrationStep(int unit, double step)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetInitialIntegrationStep(tracer, unit, step);
		}

		/// <summary>
		/// Stores the unit alone; the stored step value is not converted here.
		/// </summary>
		public void SetInitialIntegrationStepUnit(int unit)
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetInitialIntegrationStepUnit(tracer, unit);
		}

		public int GetInitialIntegrationStepUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetInitialIntegrationStepUnit(tracer);
		}

		public double GetInitialIntegrationStep()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			return NativeMethods.vtkStreamTracer_GetInitialIntegrationStep(tracer);
		}

		/// <summary>
		/// These named unit setters cover time, length and cell length for the initial step.
		/// </summary>
		public void SetInitialIntegrationStepUnitToTimeUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetInitialIntegrationStepUnitToTimeUnit(tracer);
		}

		public void SetInitialIntegrationStepUnitToLengthUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetInitialIntegrationStepUnitToLengthUnit(tracer);
		}

		public void SetInitialIntegrationStepUnitToCellLengthUnit()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetInitialIntegrationStepUnitToCellLengthUnit(tracer);
		}

		/// <summary>
		/// The direction setters take no argument, and this class has no direction getter, so the
		/// chosen direction cannot be read back through this wrapper.
		/// </summary>
		public void SetIntegrationDirectionToForward()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetIntegrationDirectionToForward(tracer);
		}

		public void SetIntegrationDirectionToBackward()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetIntegrationDirectionToBackward(tracer);
		}

		public void SetIntegrationDirectionToBoth()
		{
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetIntegrationDirectionToBoth(tracer);
		}

		/// <summary>
		/// Checks the velocity-field argument's cast before the tracer's own cast, then passes both
		/// native pointers to the native setter.
		/// </summary>
		public void SetInterpolatorPrototype(vtkInterpolatedVelocityField ivf)
		{
			IntPtr native = NativeMethods.vtkInterpolatedVelocityField_SafeDownCast(ivf.GetNativePointer());
			if (native == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			IntPtr tracer = NativeMethods.vtkStreamTracer_SafeDownCast(m_instance);
			if (tracer == IntPtr.Zero)
			{
				throw new ApplicationException("Could not downcast pointer to native class.");
			}
			NativeMethods.vtkStreamTracer_SetInterpolatorPrototype(tracer, native);
		}

		/// <summary>
		/// Creates a new native stream tracer and attaches it to this wrapper.
		/// </summary>
		public vtkStreamTracer()
			: base(donothing: false)
		{
			// Set only after SetNativePointer returns. If vtkStreamTracer_New or SetNativePointer
			// throws, the finally block sees false and calls base.Dispose(true) before the
			// exception leaves the constructor.
			bool flag = false;
			try
			{
				IntPtr native = NativeMethods.vtkStreamTracer_New();
				SetNativePointer(native);
				flag = true;
			}
			finally
			{
				if (!flag)
				{
					base.Dispose(true);
				}
			}
		}

		/// <summary>
		/// Passes donothing straight to the base constructor and creates no native object here.
		/// </summary>
		public vtkStreamTracer([MarshalAs(UnmanagedType.U1)] bool donothing)
			: base(donothing)
		{
		}

		/// <summary>
		/// Wraps an existing native pointer; NewInstance and SafeDownCast use this constructor with
		/// bConst false.
		/// </summary>
		public vtkStreamTracer(IntPtr native, [MarshalAs(UnmanagedType.U1)] bool bConst)
			: base(native, bConst)
		{
		}

		/// <summary>
		/// Forwards the disposing flag to the base class unchanged; both branches amount to
		/// base.Dispose(disposing).
		/// </summary>
		protected override void Dispose([MarshalAs(UnmanagedType.U1)] bool disposing)
		{
			if (disposing)
			{
				base.Dispose(true);
			}
			else
			{
				base.Dispose(false);
			}
		}
	}
}
