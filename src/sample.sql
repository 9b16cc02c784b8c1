-- Sample data for the start command: two nurses, a doctor, and one visit with a STAT medication and an infusion ordered.
INSERT INTO user_profile (us_code, us_name) VALUES ('DR01', 'Dr. Anna Mathew'), ('NU01', 'Nurse Bina Joseph'), ('NU02', 'Nurse Carl Thomas');
INSERT INTO op_consultation (visit_no, pt_no, do_code) VALUES ('V1001', 'P5001', 'DR01');
INSERT INTO er_stat_medication (opn_key, order_time, ordered_dr, medicine_name, dosage, uom, route_code, route, remarks)
VALUES (1, date_trunc('minute', now()::timestamp) - interval '2 hours', 'DR01', 'Paracetamol 1 g injection', '1', 'g', 'IV', 'Intravenous', 'Over 15 minutes');
INSERT INTO er_infusion (opn_key, order_time, ordered_dr, fluid_code, fluid_name, qty, inf_time, additives, remarks)
VALUES (1, date_trunc('minute', now()::timestamp) - interval '2 hours', 'DR01', 'NS500', 'Normal saline 0.9%', '500 ml', '2 hours', 'KCl 10 mmol', '');
