-- Admitted patients and devices to try the page with.
INSERT INTO patients VALUES
    ('P0001', 'RAVI KUMAR', 'M', 40, 2, 0),
    ('P0002', 'ANITHA SURESH', 'F', 0, 5, 12)
ON CONFLICT DO NOTHING;

INSERT INTO doctors VALUES ('D001', 'Anil Menon'), ('D002', 'Priya Nair') ON CONFLICT DO NOTHING;

INSERT INTO nursing_stations VALUES ('NS01', 'Ward 3 North'), ('NS02', 'Paediatric Ward') ON CONFLICT DO NOTHING;

INSERT INTO rooms VALUES ('R101', 'Private', '101'), ('R201', 'General Ward', NULL) ON CONFLICT DO NOTHING;

INSERT INTO admissions VALUES
    ('IP0001', 'P0001', '2026-12-10 09:30', 'D001', 'NS01', 'R101', 'B1'),
    ('IP0002', 'P0002', '2026-12-12 18:05', 'D002', 'NS02', 'R201', 'G-12')
ON CONFLICT DO NOTHING;

INSERT INTO intubation_devices VALUES
    ('IB01', 'Endotracheal Tube'),
    ('IB02', 'Tracheostomy Tube'),
    ('IB03', 'Nasogastric Tube'),
    ('IB04', 'Laryngeal Mask Airway')
ON CONFLICT DO NOTHING;
