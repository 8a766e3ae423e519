SampleTime 0.001
StopTime 10
Gain/Gain 2.5
Gain1/Gain 1
